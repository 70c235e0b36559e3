<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLiteDashboard
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim PaintElement2 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim GradientEffect5 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim PieChartAppearance3 As Infragistics.UltraChart.Resources.Appearance.PieChartAppearance = New Infragistics.UltraChart.Resources.Appearance.PieChartAppearance
        Dim PaintElement12 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim GradientEffect6 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim PieChartAppearance4 As Infragistics.UltraChart.Resources.Appearance.PieChartAppearance = New Infragistics.UltraChart.Resources.Appearance.PieChartAppearance
        Dim PaintElement13 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement14 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim PaintElement15 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLiteDashboard))
        Me.tsOrgMIS = New System.Windows.Forms.ToolStrip
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel
        Me.pnlCurrMonth = New System.Windows.Forms.Panel
        Me.lblMnthPieChartTask = New System.Windows.Forms.Label
        Me.lblMnthPieChartProject = New System.Windows.Forms.Label
        Me.ucMnthPieChartTask = New Infragistics.Win.UltraWinChart.UltraChart
        Me.ucMnthPieChartProject = New Infragistics.Win.UltraWinChart.UltraChart
        Me.chtTimesheet = New Infragistics.Win.UltraWinChart.UltraChart
        Me.ugbProject = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblMnthProjectHours = New System.Windows.Forms.Label
        Me.lblMnthProjectCount = New System.Windows.Forms.Label
        Me.lblMnthProject = New System.Windows.Forms.Label
        Me.lblCurrMonth = New System.Windows.Forms.Label
        Me.pbMIS = New System.Windows.Forms.PictureBox
        Me.pbRefresh = New System.Windows.Forms.PictureBox
        Me.ttRefresh = New System.Windows.Forms.ToolTip(Me.components)
        Me.tsOrgMIS.SuspendLayout()
        Me.pnlCurrMonth.SuspendLayout()
        CType(Me.ucMnthPieChartTask, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ucMnthPieChartProject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.chtTimesheet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbProject, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbProject.SuspendLayout()
        CType(Me.pbMIS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbRefresh, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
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
        Me.tsptitle.Size = New System.Drawing.Size(192, 24)
        Me.tsptitle.Text = "Organization Dashboard"
        '
        'pnlCurrMonth
        '
        Me.pnlCurrMonth.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlCurrMonth.BackColor = System.Drawing.Color.White
        Me.pnlCurrMonth.Controls.Add(Me.lblMnthPieChartTask)
        Me.pnlCurrMonth.Controls.Add(Me.lblMnthPieChartProject)
        Me.pnlCurrMonth.Controls.Add(Me.ucMnthPieChartTask)
        Me.pnlCurrMonth.Controls.Add(Me.ucMnthPieChartProject)
        Me.pnlCurrMonth.Controls.Add(Me.chtTimesheet)
        Me.pnlCurrMonth.Controls.Add(Me.ugbProject)
        Me.pnlCurrMonth.Location = New System.Drawing.Point(0, 80)
        Me.pnlCurrMonth.Name = "pnlCurrMonth"
        Me.pnlCurrMonth.Size = New System.Drawing.Size(1331, 639)
        Me.pnlCurrMonth.TabIndex = 1151
        '
        'lblMnthPieChartTask
        '
        Me.lblMnthPieChartTask.AutoSize = True
        Me.lblMnthPieChartTask.BackColor = System.Drawing.Color.Transparent
        Me.lblMnthPieChartTask.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMnthPieChartTask.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblMnthPieChartTask.Location = New System.Drawing.Point(803, 33)
        Me.lblMnthPieChartTask.Name = "lblMnthPieChartTask"
        Me.lblMnthPieChartTask.Size = New System.Drawing.Size(38, 14)
        Me.lblMnthPieChartTask.TabIndex = 1162
        Me.lblMnthPieChartTask.Text = "Task"
        Me.lblMnthPieChartTask.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMnthPieChartProject
        '
        Me.lblMnthPieChartProject.AutoSize = True
        Me.lblMnthPieChartProject.BackColor = System.Drawing.Color.Transparent
        Me.lblMnthPieChartProject.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMnthPieChartProject.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblMnthPieChartProject.Location = New System.Drawing.Point(297, 34)
        Me.lblMnthPieChartProject.Name = "lblMnthPieChartProject"
        Me.lblMnthPieChartProject.Size = New System.Drawing.Size(62, 14)
        Me.lblMnthPieChartProject.TabIndex = 1161
        Me.lblMnthPieChartProject.Text = "Projects"
        Me.lblMnthPieChartProject.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'ucMnthPieChartTask
        '
        Me.ucMnthPieChartTask.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart
        Me.ucMnthPieChartTask.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement2.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement2.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ucMnthPieChartTask.Axis.PE = PaintElement2
        Me.ucMnthPieChartTask.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartTask.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucMnthPieChartTask.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartTask.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucMnthPieChartTask.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartTask.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucMnthPieChartTask.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartTask.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucMnthPieChartTask.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ucMnthPieChartTask.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartTask.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartTask.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucMnthPieChartTask.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartTask.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartTask.Axis.X.LineThickness = 1
        Me.ucMnthPieChartTask.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartTask.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartTask.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucMnthPieChartTask.Axis.X.MajorGridLines.Visible = True
        Me.ucMnthPieChartTask.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartTask.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucMnthPieChartTask.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucMnthPieChartTask.Axis.X.MinorGridLines.Visible = False
        Me.ucMnthPieChartTask.Axis.X.TickmarkInterval = 0.5
        Me.ucMnthPieChartTask.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucMnthPieChartTask.Axis.X.Visible = True
        Me.ucMnthPieChartTask.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartTask.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucMnthPieChartTask.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartTask.Axis.X2.Labels.ItemFormatString = ""
        Me.ucMnthPieChartTask.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartTask.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucMnthPieChartTask.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartTask.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucMnthPieChartTask.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ucMnthPieChartTask.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartTask.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartTask.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucMnthPieChartTask.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartTask.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartTask.Axis.X2.LineThickness = 1
        Me.ucMnthPieChartTask.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartTask.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartTask.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucMnthPieChartTask.Axis.X2.MajorGridLines.Visible = True
        Me.ucMnthPieChartTask.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartTask.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucMnthPieChartTask.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucMnthPieChartTask.Axis.X2.MinorGridLines.Visible = False
        Me.ucMnthPieChartTask.Axis.X2.TickmarkInterval = 0.5
        Me.ucMnthPieChartTask.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucMnthPieChartTask.Axis.X2.Visible = False
        Me.ucMnthPieChartTask.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartTask.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucMnthPieChartTask.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartTask.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ucMnthPieChartTask.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartTask.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucMnthPieChartTask.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartTask.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucMnthPieChartTask.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ucMnthPieChartTask.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartTask.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartTask.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucMnthPieChartTask.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartTask.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartTask.Axis.Y.LineThickness = 1
        Me.ucMnthPieChartTask.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartTask.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartTask.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucMnthPieChartTask.Axis.Y.MajorGridLines.Visible = True
        Me.ucMnthPieChartTask.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartTask.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucMnthPieChartTask.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucMnthPieChartTask.Axis.Y.MinorGridLines.Visible = False
        Me.ucMnthPieChartTask.Axis.Y.TickmarkInterval = 0.5
        Me.ucMnthPieChartTask.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucMnthPieChartTask.Axis.Y.Visible = True
        Me.ucMnthPieChartTask.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartTask.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucMnthPieChartTask.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartTask.Axis.Y2.Labels.ItemFormatString = ""
        Me.ucMnthPieChartTask.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartTask.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucMnthPieChartTask.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartTask.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucMnthPieChartTask.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ucMnthPieChartTask.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartTask.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartTask.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucMnthPieChartTask.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartTask.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartTask.Axis.Y2.LineThickness = 1
        Me.ucMnthPieChartTask.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartTask.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartTask.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucMnthPieChartTask.Axis.Y2.MajorGridLines.Visible = True
        Me.ucMnthPieChartTask.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartTask.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucMnthPieChartTask.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucMnthPieChartTask.Axis.Y2.MinorGridLines.Visible = False
        Me.ucMnthPieChartTask.Axis.Y2.TickmarkInterval = 0.5
        Me.ucMnthPieChartTask.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucMnthPieChartTask.Axis.Y2.Visible = False
        Me.ucMnthPieChartTask.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartTask.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucMnthPieChartTask.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartTask.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucMnthPieChartTask.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartTask.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucMnthPieChartTask.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartTask.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucMnthPieChartTask.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartTask.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartTask.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucMnthPieChartTask.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartTask.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartTask.Axis.Z.LineThickness = 1
        Me.ucMnthPieChartTask.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartTask.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartTask.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucMnthPieChartTask.Axis.Z.MajorGridLines.Visible = True
        Me.ucMnthPieChartTask.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartTask.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucMnthPieChartTask.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucMnthPieChartTask.Axis.Z.MinorGridLines.Visible = False
        Me.ucMnthPieChartTask.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucMnthPieChartTask.Axis.Z.Visible = False
        Me.ucMnthPieChartTask.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartTask.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucMnthPieChartTask.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartTask.Axis.Z2.Labels.ItemFormatString = ""
        Me.ucMnthPieChartTask.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartTask.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucMnthPieChartTask.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartTask.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucMnthPieChartTask.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartTask.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartTask.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucMnthPieChartTask.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartTask.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartTask.Axis.Z2.LineThickness = 1
        Me.ucMnthPieChartTask.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartTask.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartTask.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucMnthPieChartTask.Axis.Z2.MajorGridLines.Visible = True
        Me.ucMnthPieChartTask.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartTask.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucMnthPieChartTask.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucMnthPieChartTask.Axis.Z2.MinorGridLines.Visible = False
        Me.ucMnthPieChartTask.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucMnthPieChartTask.Axis.Z2.Visible = False
        Me.ucMnthPieChartTask.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ucMnthPieChartTask.Border.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartTask.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ucMnthPieChartTask.ColorModel.ColorBegin = System.Drawing.Color.Transparent
        Me.ucMnthPieChartTask.ColorModel.ColorEnd = System.Drawing.Color.Transparent
        Me.ucMnthPieChartTask.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.ucMnthPieChartTask.Effects.Effects.Add(GradientEffect5)
        Me.ucMnthPieChartTask.EmptyChartText = "Data Not Available. "
        Me.ucMnthPieChartTask.Legend.BackgroundColor = System.Drawing.Color.White
        Me.ucMnthPieChartTask.Legend.BorderColor = System.Drawing.Color.White
        Me.ucMnthPieChartTask.Legend.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucMnthPieChartTask.Legend.FontColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ucMnthPieChartTask.Legend.Margins.Bottom = 0
        Me.ucMnthPieChartTask.Legend.Margins.Left = 20
        Me.ucMnthPieChartTask.Legend.Margins.Right = 0
        Me.ucMnthPieChartTask.Legend.Margins.Top = 20
        Me.ucMnthPieChartTask.Legend.SpanPercentage = 30
        Me.ucMnthPieChartTask.Legend.Visible = True
        Me.ucMnthPieChartTask.Location = New System.Drawing.Point(791, 41)
        Me.ucMnthPieChartTask.Name = "ucMnthPieChartTask"
        PieChartAppearance3.BreakDistancePercentage = 3
        PieChartAppearance3.Labels.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PieChartAppearance3.Labels.FontColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        PieChartAppearance3.Labels.LeaderLineColor = System.Drawing.Color.Gray
        Me.ucMnthPieChartTask.PieChart = PieChartAppearance3
        Me.ucMnthPieChartTask.Size = New System.Drawing.Size(487, 212)
        Me.ucMnthPieChartTask.TabIndex = 1160
        Me.ucMnthPieChartTask.Tooltips.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucMnthPieChartTask.Tooltips.FormatString = "<ITEM_LABEL>: <DATA_VALUE:00.##>"
        Me.ucMnthPieChartTask.Tooltips.HighlightFillColor = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartTask.Tooltips.HighlightOutlineColor = System.Drawing.Color.Gainsboro
        '
        'ucMnthPieChartProject
        '
        Me.ucMnthPieChartProject.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart
        Me.ucMnthPieChartProject.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement12.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement12.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ucMnthPieChartProject.Axis.PE = PaintElement12
        Me.ucMnthPieChartProject.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartProject.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucMnthPieChartProject.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartProject.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucMnthPieChartProject.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartProject.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucMnthPieChartProject.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartProject.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucMnthPieChartProject.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ucMnthPieChartProject.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartProject.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartProject.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucMnthPieChartProject.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartProject.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartProject.Axis.X.LineThickness = 1
        Me.ucMnthPieChartProject.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartProject.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartProject.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucMnthPieChartProject.Axis.X.MajorGridLines.Visible = True
        Me.ucMnthPieChartProject.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartProject.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucMnthPieChartProject.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucMnthPieChartProject.Axis.X.MinorGridLines.Visible = False
        Me.ucMnthPieChartProject.Axis.X.TickmarkInterval = 0.5
        Me.ucMnthPieChartProject.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucMnthPieChartProject.Axis.X.Visible = True
        Me.ucMnthPieChartProject.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartProject.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucMnthPieChartProject.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartProject.Axis.X2.Labels.ItemFormatString = ""
        Me.ucMnthPieChartProject.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartProject.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucMnthPieChartProject.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartProject.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucMnthPieChartProject.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ucMnthPieChartProject.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartProject.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartProject.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucMnthPieChartProject.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartProject.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartProject.Axis.X2.LineThickness = 1
        Me.ucMnthPieChartProject.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartProject.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartProject.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucMnthPieChartProject.Axis.X2.MajorGridLines.Visible = True
        Me.ucMnthPieChartProject.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartProject.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucMnthPieChartProject.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucMnthPieChartProject.Axis.X2.MinorGridLines.Visible = False
        Me.ucMnthPieChartProject.Axis.X2.TickmarkInterval = 0.5
        Me.ucMnthPieChartProject.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucMnthPieChartProject.Axis.X2.Visible = False
        Me.ucMnthPieChartProject.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartProject.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucMnthPieChartProject.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartProject.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ucMnthPieChartProject.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartProject.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucMnthPieChartProject.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartProject.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucMnthPieChartProject.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ucMnthPieChartProject.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartProject.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartProject.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucMnthPieChartProject.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartProject.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartProject.Axis.Y.LineThickness = 1
        Me.ucMnthPieChartProject.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartProject.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartProject.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucMnthPieChartProject.Axis.Y.MajorGridLines.Visible = True
        Me.ucMnthPieChartProject.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartProject.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucMnthPieChartProject.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucMnthPieChartProject.Axis.Y.MinorGridLines.Visible = False
        Me.ucMnthPieChartProject.Axis.Y.TickmarkInterval = 0.5
        Me.ucMnthPieChartProject.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucMnthPieChartProject.Axis.Y.Visible = True
        Me.ucMnthPieChartProject.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartProject.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucMnthPieChartProject.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartProject.Axis.Y2.Labels.ItemFormatString = ""
        Me.ucMnthPieChartProject.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartProject.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucMnthPieChartProject.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartProject.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucMnthPieChartProject.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ucMnthPieChartProject.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartProject.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartProject.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucMnthPieChartProject.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartProject.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartProject.Axis.Y2.LineThickness = 1
        Me.ucMnthPieChartProject.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartProject.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartProject.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucMnthPieChartProject.Axis.Y2.MajorGridLines.Visible = True
        Me.ucMnthPieChartProject.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartProject.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucMnthPieChartProject.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucMnthPieChartProject.Axis.Y2.MinorGridLines.Visible = False
        Me.ucMnthPieChartProject.Axis.Y2.TickmarkInterval = 0.5
        Me.ucMnthPieChartProject.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucMnthPieChartProject.Axis.Y2.Visible = False
        Me.ucMnthPieChartProject.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartProject.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucMnthPieChartProject.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartProject.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucMnthPieChartProject.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartProject.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucMnthPieChartProject.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartProject.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucMnthPieChartProject.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartProject.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartProject.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucMnthPieChartProject.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartProject.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucMnthPieChartProject.Axis.Z.LineThickness = 1
        Me.ucMnthPieChartProject.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartProject.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartProject.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucMnthPieChartProject.Axis.Z.MajorGridLines.Visible = True
        Me.ucMnthPieChartProject.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucMnthPieChartProject.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucMnthPieChartProject.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucMnthPieChartProject.Axis.Z.MinorGridLines.Visible = False
        Me.ucMnthPieChartProject.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucMnthPieChartProject.Axis.Z.Visible = False
        Me.ucMnthPieChartProject.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartProject.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucMnthPieChartProject.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartProject.Axis.Z2.Labels.ItemFormatString = ""
        Me.ucMnthPieChartProject.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartProject.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucMnthPieChartProject.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucMnthPieChartProject.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucMnthPieChartProject.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucMnthPieChartProject.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucMnthPieChartProject.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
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
        Me.ucMnthPieChartProject.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ucMnthPieChartProject.ColorModel.ColorBegin = System.Drawing.Color.Transparent
        Me.ucMnthPieChartProject.ColorModel.ColorEnd = System.Drawing.Color.Transparent
        Me.ucMnthPieChartProject.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.ucMnthPieChartProject.Effects.Effects.Add(GradientEffect6)
        Me.ucMnthPieChartProject.EmptyChartText = "Data Not Available. "
        Me.ucMnthPieChartProject.Legend.BackgroundColor = System.Drawing.Color.White
        Me.ucMnthPieChartProject.Legend.BorderColor = System.Drawing.Color.White
        Me.ucMnthPieChartProject.Legend.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucMnthPieChartProject.Legend.FontColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.ucMnthPieChartProject.Legend.Margins.Bottom = 0
        Me.ucMnthPieChartProject.Legend.Margins.Left = 20
        Me.ucMnthPieChartProject.Legend.Margins.Right = 0
        Me.ucMnthPieChartProject.Legend.Margins.Top = 20
        Me.ucMnthPieChartProject.Legend.MoreIndicatorText = "& more"
        Me.ucMnthPieChartProject.Legend.SpanPercentage = 30
        Me.ucMnthPieChartProject.Legend.Visible = True
        Me.ucMnthPieChartProject.Location = New System.Drawing.Point(283, 41)
        Me.ucMnthPieChartProject.Name = "ucMnthPieChartProject"
        PieChartAppearance4.BreakDistancePercentage = 3
        PieChartAppearance4.Labels.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        PieChartAppearance4.Labels.LeaderLineColor = System.Drawing.Color.Gray
        Me.ucMnthPieChartProject.PieChart = PieChartAppearance4
        Me.ucMnthPieChartProject.Size = New System.Drawing.Size(487, 212)
        Me.ucMnthPieChartProject.TabIndex = 1159
        Me.ucMnthPieChartProject.Tooltips.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ucMnthPieChartProject.Tooltips.FormatString = "<ITEM_LABEL>: <DATA_VALUE:00.##>"
        Me.ucMnthPieChartProject.Tooltips.HighlightFillColor = System.Drawing.Color.Gainsboro
        Me.ucMnthPieChartProject.Tooltips.HighlightOutlineColor = System.Drawing.Color.Gainsboro
        '
        'chtTimesheet
        '
        Me.chtTimesheet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chtTimesheet.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer))
        PaintElement13.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement13.Fill = System.Drawing.Color.White
        PaintElement13.Stroke = System.Drawing.Color.White
        Me.chtTimesheet.Axis.PE = PaintElement13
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
        Me.chtTimesheet.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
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
        Me.chtTimesheet.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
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
        Me.chtTimesheet.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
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
        Me.chtTimesheet.Axis.Y.RangeMin = 10
        Me.chtTimesheet.Axis.Y.TickmarkInterval = 20
        Me.chtTimesheet.Axis.Y.TickmarkIntervalType = Infragistics.UltraChart.Shared.Styles.AxisIntervalType.Days
        Me.chtTimesheet.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtTimesheet.Axis.Y.Visible = True
        Me.chtTimesheet.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtTimesheet.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.chtTimesheet.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtTimesheet.Axis.Y2.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.chtTimesheet.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtTimesheet.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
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
        Me.chtTimesheet.Axis.Y2.TickmarkInterval = 20
        Me.chtTimesheet.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.chtTimesheet.Axis.Y2.Visible = False
        Me.chtTimesheet.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtTimesheet.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.chtTimesheet.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.chtTimesheet.Axis.Z.Labels.ItemFormatString = ""
        Me.chtTimesheet.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtTimesheet.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.chtTimesheet.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtTimesheet.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.chtTimesheet.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.chtTimesheet.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtTimesheet.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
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
        Me.chtTimesheet.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.chtTimesheet.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.chtTimesheet.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.chtTimesheet.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Center
        Me.chtTimesheet.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.chtTimesheet.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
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
        Me.chtTimesheet.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.ModerateCustom
        Me.chtTimesheet.ColorModel.Skin.ApplyRowWise = False
        PaintElement14.Fill = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        PaintElement14.Stroke = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        PaintElement15.StrokeWidth = 0
        PaintElement15.Texture = Infragistics.UltraChart.Shared.Styles.TexturePresets.Expand1
        Me.chtTimesheet.ColorModel.Skin.PEs.AddRange(New Infragistics.UltraChart.Resources.Appearance.PaintElement() {PaintElement14, PaintElement15})
        Me.chtTimesheet.Legend.BackgroundColor = System.Drawing.Color.Transparent
        Me.chtTimesheet.Legend.BorderColor = System.Drawing.Color.WhiteSmoke
        Me.chtTimesheet.Legend.BorderThickness = 0
        Me.chtTimesheet.Legend.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chtTimesheet.Legend.FontColor = System.Drawing.Color.DarkGray
        Me.chtTimesheet.Legend.Location = Infragistics.UltraChart.Shared.Styles.LegendLocation.Bottom
        Me.chtTimesheet.Legend.Margins.Bottom = 2
        Me.chtTimesheet.Legend.Margins.Left = 600
        Me.chtTimesheet.Legend.MoreIndicatorText = "& more"
        Me.chtTimesheet.Legend.SpanPercentage = 10
        Me.chtTimesheet.Legend.Visible = True
        Me.chtTimesheet.Location = New System.Drawing.Point(32, 295)
        Me.chtTimesheet.Name = "chtTimesheet"
        Me.chtTimesheet.Size = New System.Drawing.Size(1267, 332)
        Me.chtTimesheet.TabIndex = 1155
        Me.chtTimesheet.Tooltips.Display = Infragistics.UltraChart.Shared.Styles.TooltipDisplay.MouseMove
        Me.chtTimesheet.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.chtTimesheet.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'ugbProject
        '
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.BackColor2 = System.Drawing.Color.White
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance4.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer), CType(CType(217, Byte), Integer))
        Me.ugbProject.Appearance = Appearance4
        Me.ugbProject.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.ServiceResponseStyle
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.BackColor2 = System.Drawing.Color.White
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance5.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Me.ugbProject.ContentAreaAppearance = Appearance5
        Me.ugbProject.Controls.Add(Me.lblMnthProjectHours)
        Me.ugbProject.Controls.Add(Me.lblMnthProjectCount)
        Me.ugbProject.Controls.Add(Me.lblMnthProject)
        Me.ugbProject.Location = New System.Drawing.Point(72, 70)
        Me.ugbProject.Name = "ugbProject"
        Me.ugbProject.Size = New System.Drawing.Size(156, 151)
        Me.ugbProject.TabIndex = 1152
        Me.ugbProject.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        '
        'lblMnthProjectHours
        '
        Me.lblMnthProjectHours.BackColor = System.Drawing.Color.Transparent
        Me.lblMnthProjectHours.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMnthProjectHours.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblMnthProjectHours.Location = New System.Drawing.Point(0, 103)
        Me.lblMnthProjectHours.Name = "lblMnthProjectHours"
        Me.lblMnthProjectHours.Size = New System.Drawing.Size(156, 33)
        Me.lblMnthProjectHours.TabIndex = 43
        Me.lblMnthProjectHours.Text = "Count"
        Me.lblMnthProjectHours.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblMnthProjectCount
        '
        Me.lblMnthProjectCount.BackColor = System.Drawing.Color.Transparent
        Me.lblMnthProjectCount.Font = New System.Drawing.Font("Verdana", 27.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMnthProjectCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblMnthProjectCount.Location = New System.Drawing.Point(3, 53)
        Me.lblMnthProjectCount.Name = "lblMnthProjectCount"
        Me.lblMnthProjectCount.Size = New System.Drawing.Size(149, 44)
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
        Me.lblMnthProject.Location = New System.Drawing.Point(53, 22)
        Me.lblMnthProject.Name = "lblMnthProject"
        Me.lblMnthProject.Size = New System.Drawing.Size(62, 16)
        Me.lblMnthProject.TabIndex = 41
        Me.lblMnthProject.Text = "Projects"
        Me.lblMnthProject.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblCurrMonth
        '
        Me.lblCurrMonth.BackColor = System.Drawing.Color.Transparent
        Me.lblCurrMonth.Font = New System.Drawing.Font("Arial", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCurrMonth.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblCurrMonth.Location = New System.Drawing.Point(63, 44)
        Me.lblCurrMonth.Name = "lblCurrMonth"
        Me.lblCurrMonth.Size = New System.Drawing.Size(286, 30)
        Me.lblCurrMonth.TabIndex = 1151
        Me.lblCurrMonth.Text = "Mar 23"
        Me.lblCurrMonth.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'pbMIS
        '
        Me.pbMIS.BackColor = System.Drawing.Color.Transparent
        Me.pbMIS.BackgroundImage = Global.TimeTracker.My.Resources.Resources.TT_dashboard_2023a
        Me.pbMIS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbMIS.Location = New System.Drawing.Point(22, 44)
        Me.pbMIS.Name = "pbMIS"
        Me.pbMIS.Size = New System.Drawing.Size(30, 30)
        Me.pbMIS.TabIndex = 1152
        Me.pbMIS.TabStop = False
        '
        'pbRefresh
        '
        Me.pbRefresh.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pbRefresh.BackColor = System.Drawing.Color.Transparent
        Me.pbRefresh.BackgroundImage = CType(resources.GetObject("pbRefresh.BackgroundImage"), System.Drawing.Image)
        Me.pbRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbRefresh.Location = New System.Drawing.Point(1240, 44)
        Me.pbRefresh.Name = "pbRefresh"
        Me.pbRefresh.Size = New System.Drawing.Size(30, 30)
        Me.pbRefresh.TabIndex = 1153
        Me.pbRefresh.TabStop = False
        Me.ttRefresh.SetToolTip(Me.pbRefresh, "refresh")
        '
        'frmLiteDashboard
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 16.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Black
        Me.ClientSize = New System.Drawing.Size(1331, 719)
        Me.Controls.Add(Me.pbRefresh)
        Me.Controls.Add(Me.pbMIS)
        Me.Controls.Add(Me.lblCurrMonth)
        Me.Controls.Add(Me.tsOrgMIS)
        Me.Controls.Add(Me.pnlCurrMonth)
        Me.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLiteDashboard"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Organization Dashboard"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tsOrgMIS.ResumeLayout(False)
        Me.tsOrgMIS.PerformLayout()
        Me.pnlCurrMonth.ResumeLayout(False)
        Me.pnlCurrMonth.PerformLayout()
        CType(Me.ucMnthPieChartTask, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ucMnthPieChartProject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.chtTimesheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugbProject, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbProject.ResumeLayout(False)
        Me.ugbProject.PerformLayout()
        CType(Me.pbMIS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbRefresh, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsOrgMIS As System.Windows.Forms.ToolStrip
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents pnlCurrMonth As System.Windows.Forms.Panel
    Private WithEvents chtTimesheet As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents ugbProject As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblMnthProjectHours As System.Windows.Forms.Label
    Friend WithEvents lblMnthProjectCount As System.Windows.Forms.Label
    Friend WithEvents lblMnthProject As System.Windows.Forms.Label
    Friend WithEvents lblCurrMonth As System.Windows.Forms.Label
    Friend WithEvents lblMnthPieChartTask As System.Windows.Forms.Label
    Friend WithEvents lblMnthPieChartProject As System.Windows.Forms.Label
    Private WithEvents ucMnthPieChartTask As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ucMnthPieChartProject As Infragistics.Win.UltraWinChart.UltraChart
    Friend WithEvents pbMIS As System.Windows.Forms.PictureBox
    Friend WithEvents pbRefresh As System.Windows.Forms.PictureBox
    Friend WithEvents ttRefresh As System.Windows.Forms.ToolTip
End Class
