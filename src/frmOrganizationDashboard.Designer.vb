Partial Class frmOrganizationDashboard
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim PaintElement22 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim DoughnutChartAppearance1 As Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance = New Infragistics.UltraChart.Resources.Appearance.DoughnutChartAppearance()
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim PaintElement24 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Me.utabpagetoday = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblTdyPieChartTask = New System.Windows.Forms.Label()
        Me.ucTdyPieChartTask = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.lblTdyPieChartProject = New System.Windows.Forms.Label()
        Me.ugbSub2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblTdyEmployeeHours = New System.Windows.Forms.Label()
        Me.lblTdyEmployee = New System.Windows.Forms.Label()
        Me.lblTdyEmployeeCount = New System.Windows.Forms.Label()
        Me.ugbSub5 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblTdyProjectHours = New System.Windows.Forms.Label()
        Me.lblTdyProjectCount = New System.Windows.Forms.Label()
        Me.lblTdyProject = New System.Windows.Forms.Label()
        Me.ucTdyPieChartProject = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.utabpagethismonth = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblMnthPieChartTask = New System.Windows.Forms.Label()
        Me.ucMnthPieChartTask = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.lblMnthPieChartProject = New System.Windows.Forms.Label()
        Me.ucMnthPieChartProject = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.UltraGroupBox9 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblMnthEmployeeHours = New System.Windows.Forms.Label()
        Me.lblMnthEmployee = New System.Windows.Forms.Label()
        Me.lblMnthEmployeeCount = New System.Windows.Forms.Label()
        Me.UltraGroupBox10 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblMnthProjectHours = New System.Windows.Forms.Label()
        Me.lblMnthProjectCount = New System.Windows.Forms.Label()
        Me.lblMnthProject = New System.Windows.Forms.Label()
        Me.utabpagsummary = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.chtTimesheet = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.UltraChart1 = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.UltraGroupBox1 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.UltraGroupBox3 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.UltraGroupBox2 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.UltraChart2 = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.tsOrgMIS = New System.Windows.Forms.ToolStrip()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel()
        Me.pbMIS = New System.Windows.Forms.PictureBox()
        Me.lblSelectedName = New System.Windows.Forms.Label()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.UltraChart3 = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.UltraGroupBox4 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.UltraTabControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.UltraChart4 = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.UltraGroupBox5 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.UltraGroupBox6 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.UltraGroupBox7 = New Infragistics.Win.Misc.UltraGroupBox()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.UltraChart5 = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.UltraTabSharedControlsPage2 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label29 = New System.Windows.Forms.Label()
        Me.Label30 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.Label32 = New System.Windows.Forms.Label()
        Me.Label33 = New System.Windows.Forms.Label()
        Me.Label34 = New System.Windows.Forms.Label()
        Me.Label35 = New System.Windows.Forms.Label()
        Me.Label36 = New System.Windows.Forms.Label()
        Me.lblCurrMonth = New System.Windows.Forms.Label()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.utcOrgDashboard = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.pbRefresh = New System.Windows.Forms.PictureBox()
        Me.ttRefresh = New System.Windows.Forms.ToolTip(Me.components)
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
        Me.UltraTabPageControl3.SuspendLayout()
        CType(Me.UltraChart1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox1.SuspendLayout()
        CType(Me.UltraGroupBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox3.SuspendLayout()
        CType(Me.UltraGroupBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox2.SuspendLayout()
        CType(Me.UltraChart2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsOrgMIS.SuspendLayout()
        CType(Me.pbMIS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraChart3, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox4.SuspendLayout()
        CType(Me.UltraTabControl1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabControl1.SuspendLayout()
        Me.UltraTabPageControl4.SuspendLayout()
        CType(Me.UltraChart4, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UltraGroupBox5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox5.SuspendLayout()
        CType(Me.UltraGroupBox6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox6.SuspendLayout()
        CType(Me.UltraGroupBox7, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraGroupBox7.SuspendLayout()
        CType(Me.UltraChart5, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utcOrgDashboard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcOrgDashboard.SuspendLayout()
        CType(Me.pbRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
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
        PaintElement22.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement22.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ucTdyPieChartTask.Axis.PE = PaintElement22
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
        Me.ucTdyPieChartTask.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucTdyPieChartTask.Axis.X.MajorGridLines.Visible = True
        Me.ucTdyPieChartTask.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartTask.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTdyPieChartTask.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucTdyPieChartTask.Axis.X.MinorGridLines.Visible = False
        Me.ucTdyPieChartTask.Axis.X.TickmarkInterval = 0.5R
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
        Me.ucTdyPieChartTask.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucTdyPieChartTask.Axis.X2.MajorGridLines.Visible = True
        Me.ucTdyPieChartTask.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartTask.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTdyPieChartTask.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucTdyPieChartTask.Axis.X2.MinorGridLines.Visible = False
        Me.ucTdyPieChartTask.Axis.X2.TickmarkInterval = 0.5R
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
        Me.ucTdyPieChartTask.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucTdyPieChartTask.Axis.Y.MajorGridLines.Visible = True
        Me.ucTdyPieChartTask.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartTask.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTdyPieChartTask.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucTdyPieChartTask.Axis.Y.MinorGridLines.Visible = False
        Me.ucTdyPieChartTask.Axis.Y.TickmarkInterval = 0.5R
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
        Me.ucTdyPieChartTask.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucTdyPieChartTask.Axis.Y2.MajorGridLines.Visible = True
        Me.ucTdyPieChartTask.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartTask.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTdyPieChartTask.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucTdyPieChartTask.Axis.Y2.MinorGridLines.Visible = False
        Me.ucTdyPieChartTask.Axis.Y2.TickmarkInterval = 0.5R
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
        Me.ucTdyPieChartTask.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucTdyPieChartTask.Axis.Z.MajorGridLines.Visible = True
        Me.ucTdyPieChartTask.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartTask.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTdyPieChartTask.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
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
        Me.ucTdyPieChartTask.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucTdyPieChartTask.Axis.Z2.MajorGridLines.Visible = True
        Me.ucTdyPieChartTask.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartTask.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTdyPieChartTask.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucTdyPieChartTask.Axis.Z2.MinorGridLines.Visible = False
        Me.ucTdyPieChartTask.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucTdyPieChartTask.Axis.Z2.Visible = False
        Me.ucTdyPieChartTask.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ucTdyPieChartTask.Border.Color = System.Drawing.Color.Gainsboro
        Me.ucTdyPieChartTask.ColorModel.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartTask.ColorModel.ColorBegin = System.Drawing.Color.Transparent
        Me.ucTdyPieChartTask.ColorModel.ColorEnd = System.Drawing.Color.Transparent
        Me.ucTdyPieChartTask.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomSkin
        DoughnutChartAppearance1.InnerRadius = 60
        DoughnutChartAppearance1.Labels.LeaderLineColor = System.Drawing.Color.DarkGray
        DoughnutChartAppearance1.RadiusFactor = 80
        Me.ucTdyPieChartTask.DoughnutChart = DoughnutChartAppearance1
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
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance1.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ugbSub2.Appearance = Appearance1
        Me.ugbSub2.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.White
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance4.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.ugbSub2.ContentAreaAppearance = Appearance4
        Me.ugbSub2.Controls.Add(Me.lblTdyEmployeeHours)
        Me.ugbSub2.Controls.Add(Me.lblTdyEmployee)
        Me.ugbSub2.Controls.Add(Me.lblTdyEmployeeCount)
        Me.ugbSub2.Location = New System.Drawing.Point(441, 41)
        Me.ugbSub2.Name = "ugbSub2"
        Me.ugbSub2.Size = New System.Drawing.Size(159, 139)
        Me.ugbSub2.TabIndex = 764
        Me.ugbSub2.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'lblTdyEmployeeHours
        '
        Me.lblTdyEmployeeHours.BackColor = System.Drawing.Color.Transparent
        Me.lblTdyEmployeeHours.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTdyEmployeeHours.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTdyEmployeeHours.Location = New System.Drawing.Point(6, 93)
        Me.lblTdyEmployeeHours.Name = "lblTdyEmployeeHours"
        Me.lblTdyEmployeeHours.Size = New System.Drawing.Size(148, 33)
        Me.lblTdyEmployeeHours.TabIndex = 27
        Me.lblTdyEmployeeHours.Text = " 125 Hours"
        Me.lblTdyEmployeeHours.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTdyEmployee
        '
        Me.lblTdyEmployee.AutoSize = True
        Me.lblTdyEmployee.BackColor = System.Drawing.Color.Transparent
        Me.lblTdyEmployee.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblTdyEmployee.ForeColor = System.Drawing.Color.Black
        Me.lblTdyEmployee.Location = New System.Drawing.Point(41, 20)
        Me.lblTdyEmployee.Name = "lblTdyEmployee"
        Me.lblTdyEmployee.Size = New System.Drawing.Size(77, 16)
        Me.lblTdyEmployee.TabIndex = 25
        Me.lblTdyEmployee.Text = "Employees"
        Me.lblTdyEmployee.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblTdyEmployeeCount
        '
        Me.lblTdyEmployeeCount.BackColor = System.Drawing.Color.Transparent
        Me.lblTdyEmployeeCount.Font = New System.Drawing.Font("Verdana", 20.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTdyEmployeeCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblTdyEmployeeCount.Location = New System.Drawing.Point(5, 49)
        Me.lblTdyEmployeeCount.Name = "lblTdyEmployeeCount"
        Me.lblTdyEmployeeCount.Size = New System.Drawing.Size(149, 40)
        Me.lblTdyEmployeeCount.TabIndex = 26
        Me.lblTdyEmployeeCount.Text = "9999"
        Me.lblTdyEmployeeCount.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ugbSub5
        '
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.BackColor2 = System.Drawing.Color.White
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance5.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ugbSub5.Appearance = Appearance5
        Me.ugbSub5.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.None
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(247, Byte), Integer), CType(CType(237, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.White
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance6.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.ugbSub5.ContentAreaAppearance = Appearance6
        Me.ugbSub5.Controls.Add(Me.lblTdyProjectHours)
        Me.ugbSub5.Controls.Add(Me.lblTdyProjectCount)
        Me.ugbSub5.Controls.Add(Me.lblTdyProject)
        Me.ugbSub5.Location = New System.Drawing.Point(619, 41)
        Me.ugbSub5.Name = "ugbSub5"
        Me.ugbSub5.Size = New System.Drawing.Size(159, 139)
        Me.ugbSub5.TabIndex = 767
        Me.ugbSub5.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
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
        PaintElement24.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement24.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ucTdyPieChartProject.Axis.PE = PaintElement24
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
        Me.ucTdyPieChartProject.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucTdyPieChartProject.Axis.X.MajorGridLines.Visible = True
        Me.ucTdyPieChartProject.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartProject.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTdyPieChartProject.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucTdyPieChartProject.Axis.X.MinorGridLines.Visible = False
        Me.ucTdyPieChartProject.Axis.X.TickmarkInterval = 0.5R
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
        Me.ucTdyPieChartProject.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucTdyPieChartProject.Axis.X2.MajorGridLines.Visible = True
        Me.ucTdyPieChartProject.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartProject.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTdyPieChartProject.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucTdyPieChartProject.Axis.X2.MinorGridLines.Visible = False
        Me.ucTdyPieChartProject.Axis.X2.TickmarkInterval = 0.5R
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
        Me.ucTdyPieChartProject.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucTdyPieChartProject.Axis.Y.MajorGridLines.Visible = True
        Me.ucTdyPieChartProject.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucTdyPieChartProject.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucTdyPieChartProject.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucTdyPieChartProject.Axis.Y.MinorGridLines.Visible = False
        Me.ucTdyPieChartProject.Axis.Y.TickmarkInterval = 0.5R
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
        Me.InitializeComponentPart2()
        Me.InitializeComponentPart3()
        Me.InitializeComponentPart4()
        Me.InitializeComponentPart5()
        Me.InitializeComponentPart6()
    End Sub

End Class
