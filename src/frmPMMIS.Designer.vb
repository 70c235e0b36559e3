Partial Class frmPMMIS
    Inherits System.Windows.Forms.Form
    Implements IMaster

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPMMIS))
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect
        Dim PaintElement9 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.tvPMMIS = New System.Windows.Forms.TreeView
        Me.tsPMMIS = New System.Windows.Forms.ToolStrip
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.tsbFilter = New System.Windows.Forms.ToolStripDropDownButton
        Me.cmsDateFilter = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiPrevious = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPreWeek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPreMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiPreYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCurrent = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCurToday = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCurWeek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCurMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCurYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNext = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNextWeek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNextMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiNextYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiDateFilteAll = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiCustom = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbZoom = New System.Windows.Forms.ToolStripButton
        Me.tsbExportToPng = New System.Windows.Forms.ToolStripButton
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel
        Me.lblEmployee = New System.Windows.Forms.Label
        Me.cboEmployee = New System.Windows.Forms.ComboBox
        Me.lblProject = New System.Windows.Forms.Label
        Me.cboProject = New System.Windows.Forms.ComboBox
        Me.btnShow = New System.Windows.Forms.Button
        Me.lblFromDate = New System.Windows.Forms.Label
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker
        Me.lblToDate = New System.Windows.Forms.Label
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker
        Me.ucPMMIS = New Infragistics.Win.UltraWinChart.UltraChart
        Me.grdPMMIS = New System.Windows.Forms.DataGridView
        Me.btnDates = New System.Windows.Forms.Button
        Me.cmsQuickDateQ = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiQPrevious = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQPreviousWeek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQPreviousMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQPreviousYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQCurrent = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQCurrentToday = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQCurrentWeek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQCurrentMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQCurrentYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQNext = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQNextWeek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQNextMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQNextYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiQAll = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsQuickDates = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiThisWeek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiLastWeek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiThisMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiLastMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiThisYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiLastYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAll = New System.Windows.Forms.ToolStripMenuItem
        Me.btnView = New System.Windows.Forms.Button
        Me.lblGrdName = New System.Windows.Forms.Label
        Me.ttPMMIS = New System.Windows.Forms.ToolTip(Me.components)
        Me.uegbCustomSearch = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.btnSearchClose = New System.Windows.Forms.Button
        Me.lblCustomTitle = New System.Windows.Forms.Label
        Me.sfd_MIS = New System.Windows.Forms.SaveFileDialog
        Me.pnlMisTitle = New System.Windows.Forms.Panel
        Me.pbMIS = New System.Windows.Forms.PictureBox
        Me.lblFilteredBy = New System.Windows.Forms.Label
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.txtCount = New System.Windows.Forms.TextBox
        Me.lblCount = New System.Windows.Forms.Label
        Me.tsPMMIS.SuspendLayout()
        Me.cmsDateFilter.SuspendLayout()
        CType(Me.ucPMMIS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdPMMIS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsQuickDateQ.SuspendLayout()
        Me.cmsQuickDates.SuspendLayout()
        CType(Me.uegbCustomSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uegbCustomSearch.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel1.SuspendLayout()
        Me.pnlMisTitle.SuspendLayout()
        CType(Me.pbMIS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Panel1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tvPMMIS
        '
        Me.tvPMMIS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tvPMMIS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tvPMMIS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvPMMIS.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.tvPMMIS.ForeColor = System.Drawing.Color.Black
        Me.tvPMMIS.HideSelection = False
        Me.tvPMMIS.LineColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tvPMMIS.Location = New System.Drawing.Point(9, 110)
        Me.tvPMMIS.Name = "tvPMMIS"
        Me.tvPMMIS.Size = New System.Drawing.Size(220, 597)
        Me.tvPMMIS.TabIndex = 19
        '
        'tsPMMIS
        '
        Me.tsPMMIS.BackColor = System.Drawing.Color.White
        Me.tsPMMIS.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsPMMIS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsPMMIS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsPMMIS.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsPMMIS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnClose, Me.tsbFilter, Me.tsbZoom, Me.tsbExportToPng, Me.tsptitle})
        Me.tsPMMIS.Location = New System.Drawing.Point(0, 0)
        Me.tsPMMIS.Name = "tsPMMIS"
        Me.tsPMMIS.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsPMMIS.Size = New System.Drawing.Size(1028, 44)
        Me.tsPMMIS.TabIndex = 16
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 42)
        Me.btnClose.Text = "r"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.ToolTipText = "Close"
        '
        'tsbFilter
        '
        Me.tsbFilter.DropDown = Me.cmsDateFilter
        Me.tsbFilter.ForeColor = System.Drawing.Color.Black
        Me.tsbFilter.Image = My.Resources.Resources.Calendar2022
        Me.tsbFilter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFilter.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.tsbFilter.Name = "tsbFilter"
        Me.tsbFilter.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbFilter.ShowDropDownArrow = False
        Me.tsbFilter.Size = New System.Drawing.Size(87, 40)
        Me.tsbFilter.Text = "Date Filter"
        Me.tsbFilter.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbFilter.ToolTipText = "Date Filter (Ctrl D)"
        '
        'cmsDateFilter
        '
        Me.cmsDateFilter.BackColor = System.Drawing.Color.White
        Me.cmsDateFilter.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPrevious, Me.tsmiCurrent, Me.tsmiNext, Me.tsmiDateFilteAll, Me.tsmiCustom})
        Me.cmsDateFilter.Name = "Cmsquickdates"
        Me.cmsDateFilter.OwnerItem = Me.tsbFilter
        Me.cmsDateFilter.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cmsDateFilter.Size = New System.Drawing.Size(120, 114)
        '
        'tsmiPrevious
        '
        Me.tsmiPrevious.BackColor = System.Drawing.Color.White
        Me.tsmiPrevious.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiPreWeek, Me.tsmiPreMonth, Me.tsmiPreYear})
        Me.tsmiPrevious.Name = "tsmiPrevious"
        Me.tsmiPrevious.Size = New System.Drawing.Size(119, 22)
        Me.tsmiPrevious.Text = "Previous"
        '
        'tsmiPreWeek
        '
        Me.tsmiPreWeek.BackColor = System.Drawing.Color.White
        Me.tsmiPreWeek.Name = "tsmiPreWeek"
        Me.tsmiPreWeek.Size = New System.Drawing.Size(110, 22)
        Me.tsmiPreWeek.Text = "Week"
        '
        'tsmiPreMonth
        '
        Me.tsmiPreMonth.BackColor = System.Drawing.Color.White
        Me.tsmiPreMonth.Name = "tsmiPreMonth"
        Me.tsmiPreMonth.Size = New System.Drawing.Size(110, 22)
        Me.tsmiPreMonth.Text = "Month"
        '
        'tsmiPreYear
        '
        Me.tsmiPreYear.BackColor = System.Drawing.Color.White
        Me.tsmiPreYear.Name = "tsmiPreYear"
        Me.tsmiPreYear.Size = New System.Drawing.Size(110, 22)
        Me.tsmiPreYear.Text = "Year"
        '
        'tsmiCurrent
        '
        Me.tsmiCurrent.BackColor = System.Drawing.Color.White
        Me.tsmiCurrent.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiCurToday, Me.tsmiCurWeek, Me.tsmiCurMonth, Me.tsmiCurYear})
        Me.tsmiCurrent.Name = "tsmiCurrent"
        Me.tsmiCurrent.Size = New System.Drawing.Size(119, 22)
        Me.tsmiCurrent.Text = "Current"
        '
        'tsmiCurToday
        '
        Me.tsmiCurToday.BackColor = System.Drawing.Color.White
        Me.tsmiCurToday.Name = "tsmiCurToday"
        Me.tsmiCurToday.Size = New System.Drawing.Size(110, 22)
        Me.tsmiCurToday.Text = "Today"
        '
        'tsmiCurWeek
        '
        Me.tsmiCurWeek.BackColor = System.Drawing.Color.White
        Me.tsmiCurWeek.Name = "tsmiCurWeek"
        Me.tsmiCurWeek.Size = New System.Drawing.Size(110, 22)
        Me.tsmiCurWeek.Text = "Week"
        '
        'tsmiCurMonth
        '
        Me.tsmiCurMonth.BackColor = System.Drawing.Color.White
        Me.tsmiCurMonth.Name = "tsmiCurMonth"
        Me.tsmiCurMonth.Size = New System.Drawing.Size(110, 22)
        Me.tsmiCurMonth.Text = "Month"
        '
        'tsmiCurYear
        '
        Me.tsmiCurYear.BackColor = System.Drawing.Color.White
        Me.tsmiCurYear.Name = "tsmiCurYear"
        Me.tsmiCurYear.Size = New System.Drawing.Size(110, 22)
        Me.tsmiCurYear.Text = "Year"
        '
        'tsmiNext
        '
        Me.tsmiNext.BackColor = System.Drawing.Color.White
        Me.tsmiNext.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiNextWeek, Me.tsmiNextMonth, Me.tsmiNextYear})
        Me.tsmiNext.Name = "tsmiNext"
        Me.tsmiNext.Size = New System.Drawing.Size(119, 22)
        Me.tsmiNext.Text = "Next"
        '
        'tsmiNextWeek
        '
        Me.tsmiNextWeek.BackColor = System.Drawing.Color.White
        Me.tsmiNextWeek.Name = "tsmiNextWeek"
        Me.tsmiNextWeek.Size = New System.Drawing.Size(110, 22)
        Me.tsmiNextWeek.Text = "Week"
        '
        'tsmiNextMonth
        '
        Me.tsmiNextMonth.BackColor = System.Drawing.Color.White
        Me.tsmiNextMonth.Name = "tsmiNextMonth"
        Me.tsmiNextMonth.Size = New System.Drawing.Size(110, 22)
        Me.tsmiNextMonth.Text = "Month"
        '
        'tsmiNextYear
        '
        Me.tsmiNextYear.BackColor = System.Drawing.Color.White
        Me.tsmiNextYear.Name = "tsmiNextYear"
        Me.tsmiNextYear.Size = New System.Drawing.Size(110, 22)
        Me.tsmiNextYear.Text = "Year"
        '
        'tsmiDateFilteAll
        '
        Me.tsmiDateFilteAll.Name = "tsmiDateFilteAll"
        Me.tsmiDateFilteAll.Size = New System.Drawing.Size(119, 22)
        Me.tsmiDateFilteAll.Text = "All"
        '
        'tsmiCustom
        '
        Me.tsmiCustom.BackColor = System.Drawing.Color.White
        Me.tsmiCustom.Name = "tsmiCustom"
        Me.tsmiCustom.Size = New System.Drawing.Size(119, 22)
        Me.tsmiCustom.Text = "Custom"
        '
        'tsbZoom
        '
        Me.tsbZoom.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsbZoom.Image = My.Resources.Resources.Zoom2022
        Me.tsbZoom.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbZoom.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.tsbZoom.Name = "tsbZoom"
        Me.tsbZoom.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbZoom.Size = New System.Drawing.Size(62, 40)
        Me.tsbZoom.Text = "Zoom"
        Me.tsbZoom.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbZoom.ToolTipText = "Zoom (Ctrl Z)"
        '
        'tsbExportToPng
        '
        Me.tsbExportToPng.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsbExportToPng.Image = My.Resources.Resources.Pie_2018_b
        Me.tsbExportToPng.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExportToPng.Margin = New System.Windows.Forms.Padding(0)
        Me.tsbExportToPng.Name = "tsbExportToPng"
        Me.tsbExportToPng.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbExportToPng.Size = New System.Drawing.Size(67, 44)
        Me.tsbExportToPng.Text = "Export"
        Me.tsbExportToPng.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbExportToPng.ToolTipText = "Export (Ctrl X)"
        '
        'tsptitle
        '
        Me.tsptitle.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsptitle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsptitle.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.tsptitle.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsptitle.Name = "tsptitle"
        Me.tsptitle.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tsptitle.Size = New System.Drawing.Size(82, 42)
        Me.tsptitle.Text = "MIS (PM)"
        '
        'lblEmployee
        '
        Me.lblEmployee.AutoSize = True
        Me.lblEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployee.Location = New System.Drawing.Point(22, 83)
        Me.lblEmployee.Name = "lblEmployee"
        Me.lblEmployee.Size = New System.Drawing.Size(63, 16)
        Me.lblEmployee.TabIndex = 45
        Me.lblEmployee.Text = "Employee"
        '
        'cboEmployee
        '
        Me.cboEmployee.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.cboEmployee.ForeColor = System.Drawing.Color.Black
        Me.cboEmployee.FormattingEnabled = True
        Me.cboEmployee.Location = New System.Drawing.Point(119, 80)
        Me.cboEmployee.Name = "cboEmployee"
        Me.cboEmployee.Size = New System.Drawing.Size(346, 24)
        Me.cboEmployee.TabIndex = 44
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProject.Location = New System.Drawing.Point(22, 52)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(48, 16)
        Me.lblProject.TabIndex = 38
        Me.lblProject.Text = "Project"
        '
        'cboProject
        '
        Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProject.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.cboProject.ForeColor = System.Drawing.Color.Black
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.Items.AddRange(New Object() {"<<All>>"})
        Me.cboProject.Location = New System.Drawing.Point(119, 49)
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(346, 24)
        Me.cboProject.TabIndex = 37
        '
        'btnShow
        '
        Me.btnShow.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnShow.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnShow.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.btnShow.ForeColor = System.Drawing.Color.White
        Me.btnShow.Location = New System.Drawing.Point(356, 157)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(111, 26)
        Me.btnShow.TabIndex = 43
        Me.btnShow.Text = "Show Report"
        Me.btnShow.UseVisualStyleBackColor = False
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFromDate.Location = New System.Drawing.Point(22, 117)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(68, 16)
        Me.lblFromDate.TabIndex = 39
        Me.lblFromDate.Text = "From Date"
        '
        'dtpToDate
        '
        Me.dtpToDate.Checked = False
        Me.dtpToDate.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToDate.Location = New System.Drawing.Point(287, 113)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.ShowCheckBox = True
        Me.dtpToDate.Size = New System.Drawing.Size(135, 23)
        Me.dtpToDate.TabIndex = 42
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblToDate.Location = New System.Drawing.Point(262, 117)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(23, 16)
        Me.lblToDate.TabIndex = 40
        Me.lblToDate.Text = "To"
        '
        'dtpFromDate
        '
        Me.dtpFromDate.Checked = False
        Me.dtpFromDate.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromDate.Location = New System.Drawing.Point(119, 113)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.ShowCheckBox = True
        Me.dtpFromDate.Size = New System.Drawing.Size(137, 23)
        Me.dtpFromDate.TabIndex = 41
        '
        'ucPMMIS
        '
        Me.ucPMMIS.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart
        Me.ucPMMIS.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ucPMMIS.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement9.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement9.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ucPMMIS.Axis.PE = PaintElement9
        Me.ucPMMIS.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPMMIS.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucPMMIS.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPMMIS.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucPMMIS.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPMMIS.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ucPMMIS.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPMMIS.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucPMMIS.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ucPMMIS.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPMMIS.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPMMIS.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ucPMMIS.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPMMIS.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPMMIS.Axis.X.LineThickness = 1
        Me.ucPMMIS.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPMMIS.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucPMMIS.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPMMIS.Axis.X.MajorGridLines.Visible = True
        Me.ucPMMIS.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPMMIS.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucPMMIS.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPMMIS.Axis.X.MinorGridLines.Visible = False
        Me.ucPMMIS.Axis.X.TickmarkInterval = 0.5
        Me.ucPMMIS.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucPMMIS.Axis.X.Visible = True
        Me.ucPMMIS.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPMMIS.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucPMMIS.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPMMIS.Axis.X2.Labels.ItemFormatString = ""
        Me.ucPMMIS.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPMMIS.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ucPMMIS.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPMMIS.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucPMMIS.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ucPMMIS.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPMMIS.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPMMIS.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ucPMMIS.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPMMIS.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPMMIS.Axis.X2.LineThickness = 1
        Me.ucPMMIS.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPMMIS.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucPMMIS.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPMMIS.Axis.X2.MajorGridLines.Visible = True
        Me.ucPMMIS.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPMMIS.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucPMMIS.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPMMIS.Axis.X2.MinorGridLines.Visible = False
        Me.ucPMMIS.Axis.X2.TickmarkInterval = 0.5
        Me.ucPMMIS.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucPMMIS.Axis.X2.Visible = False
        Me.ucPMMIS.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPMMIS.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucPMMIS.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPMMIS.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ucPMMIS.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPMMIS.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ucPMMIS.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPMMIS.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucPMMIS.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ucPMMIS.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPMMIS.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPMMIS.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ucPMMIS.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPMMIS.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPMMIS.Axis.Y.LineThickness = 1
        Me.ucPMMIS.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPMMIS.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucPMMIS.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPMMIS.Axis.Y.MajorGridLines.Visible = True
        Me.ucPMMIS.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPMMIS.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucPMMIS.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPMMIS.Axis.Y.MinorGridLines.Visible = False
        Me.ucPMMIS.Axis.Y.TickmarkInterval = 0.5
        Me.ucPMMIS.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucPMMIS.Axis.Y.Visible = True
        Me.ucPMMIS.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPMMIS.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucPMMIS.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPMMIS.Axis.Y2.Labels.ItemFormatString = ""
        Me.ucPMMIS.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPMMIS.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ucPMMIS.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPMMIS.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucPMMIS.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ucPMMIS.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPMMIS.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPMMIS.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ucPMMIS.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPMMIS.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPMMIS.Axis.Y2.LineThickness = 1
        Me.ucPMMIS.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPMMIS.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucPMMIS.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPMMIS.Axis.Y2.MajorGridLines.Visible = True
        Me.ucPMMIS.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPMMIS.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucPMMIS.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPMMIS.Axis.Y2.MinorGridLines.Visible = False
        Me.ucPMMIS.Axis.Y2.TickmarkInterval = 0.5
        Me.ucPMMIS.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucPMMIS.Axis.Y2.Visible = False
        Me.ucPMMIS.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPMMIS.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucPMMIS.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPMMIS.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucPMMIS.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPMMIS.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ucPMMIS.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPMMIS.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucPMMIS.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPMMIS.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPMMIS.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ucPMMIS.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPMMIS.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPMMIS.Axis.Z.LineThickness = 1
        Me.ucPMMIS.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPMMIS.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucPMMIS.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPMMIS.Axis.Z.MajorGridLines.Visible = True
        Me.ucPMMIS.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPMMIS.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucPMMIS.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPMMIS.Axis.Z.MinorGridLines.Visible = False
        Me.ucPMMIS.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucPMMIS.Axis.Z.Visible = False
        Me.ucPMMIS.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPMMIS.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucPMMIS.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPMMIS.Axis.Z2.Labels.ItemFormatString = ""
        Me.ucPMMIS.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPMMIS.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ucPMMIS.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucPMMIS.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucPMMIS.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucPMMIS.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucPMMIS.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.Horizontal
        Me.ucPMMIS.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPMMIS.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucPMMIS.Axis.Z2.LineThickness = 1
        Me.ucPMMIS.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPMMIS.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucPMMIS.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPMMIS.Axis.Z2.MajorGridLines.Visible = True
        Me.ucPMMIS.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucPMMIS.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucPMMIS.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucPMMIS.Axis.Z2.MinorGridLines.Visible = False
        Me.ucPMMIS.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucPMMIS.Axis.Z2.Visible = False
        Me.ucPMMIS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ucPMMIS.Border.Color = System.Drawing.Color.Transparent
        Me.ucPMMIS.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ucPMMIS.ColorModel.ColorBegin = System.Drawing.Color.Pink
        Me.ucPMMIS.ColorModel.ColorEnd = System.Drawing.Color.DarkRed
        Me.ucPMMIS.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.ucPMMIS.Effects.Effects.Add(GradientEffect1)
        Me.ucPMMIS.Legend.BackgroundColor = System.Drawing.Color.White
        Me.ucPMMIS.Legend.BorderColor = System.Drawing.Color.White
        Me.ucPMMIS.Legend.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ucPMMIS.Legend.Visible = True
        Me.ucPMMIS.Location = New System.Drawing.Point(238, 109)
        Me.ucPMMIS.Name = "ucPMMIS"
        Me.ucPMMIS.Size = New System.Drawing.Size(449, 596)
        Me.ucPMMIS.TabIndex = 48
        Me.ucPMMIS.Tooltips.FormatString = "<ITEM_LABEL>: <DATA_VALUE:00.##>"
        Me.ucPMMIS.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.ucPMMIS.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'grdPMMIS
        '
        Me.grdPMMIS.AllowUserToAddRows = False
        Me.grdPMMIS.AllowUserToDeleteRows = False
        Me.grdPMMIS.AllowUserToOrderColumns = True
        Me.grdPMMIS.AllowUserToResizeRows = False
        Me.grdPMMIS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdPMMIS.BackgroundColor = System.Drawing.Color.White
        Me.grdPMMIS.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdPMMIS.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdPMMIS.ColumnHeadersHeight = 30
        Me.grdPMMIS.EnableHeadersVisualStyles = False
        Me.grdPMMIS.GridColor = System.Drawing.Color.WhiteSmoke
        Me.grdPMMIS.Location = New System.Drawing.Point(694, 109)
        Me.grdPMMIS.MultiSelect = False
        Me.grdPMMIS.Name = "grdPMMIS"
        Me.grdPMMIS.ReadOnly = True
        Me.grdPMMIS.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdPMMIS.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdPMMIS.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.grdPMMIS.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdPMMIS.RowTemplate.Height = 20
        Me.grdPMMIS.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPMMIS.Size = New System.Drawing.Size(323, 514)
        Me.grdPMMIS.TabIndex = 47
        '
        'btnDates
        '
        Me.btnDates.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnDates.ContextMenuStrip = Me.cmsQuickDateQ
        Me.btnDates.FlatAppearance.BorderSize = 0
        Me.btnDates.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnDates.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDates.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.btnDates.ForeColor = System.Drawing.Color.Black
        Me.btnDates.Location = New System.Drawing.Point(430, 110)
        Me.btnDates.Name = "btnDates"
        Me.btnDates.Size = New System.Drawing.Size(28, 26)
        Me.btnDates.TabIndex = 671
        Me.btnDates.Text = "Q"
        Me.ttPMMIS.SetToolTip(Me.btnDates, "Quick Link")
        Me.btnDates.UseVisualStyleBackColor = False
        '
        'cmsQuickDateQ
        '
        Me.cmsQuickDateQ.BackColor = System.Drawing.Color.White
        Me.cmsQuickDateQ.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cmsQuickDateQ.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiQPrevious, Me.tsmiQCurrent, Me.tsmiQNext, Me.tsmiQAll})
        Me.cmsQuickDateQ.Name = "Cmsquickdates"
        Me.cmsQuickDateQ.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cmsQuickDateQ.Size = New System.Drawing.Size(125, 92)
        '
        'tsmiQPrevious
        '
        Me.tsmiQPrevious.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiQPreviousWeek, Me.tsmiQPreviousMonth, Me.tsmiQPreviousYear})
        Me.tsmiQPrevious.ForeColor = System.Drawing.Color.Black
        Me.tsmiQPrevious.Name = "tsmiQPrevious"
        Me.tsmiQPrevious.Size = New System.Drawing.Size(124, 22)
        Me.tsmiQPrevious.Text = "Previous"
        '
        'tsmiQPreviousWeek
        '
        Me.tsmiQPreviousWeek.BackColor = System.Drawing.Color.White
        Me.tsmiQPreviousWeek.ForeColor = System.Drawing.Color.Black
        Me.tsmiQPreviousWeek.Name = "tsmiQPreviousWeek"
        Me.tsmiQPreviousWeek.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQPreviousWeek.Text = "Week"
        '
        'tsmiQPreviousMonth
        '
        Me.tsmiQPreviousMonth.BackColor = System.Drawing.Color.White
        Me.tsmiQPreviousMonth.ForeColor = System.Drawing.Color.Black
        Me.tsmiQPreviousMonth.Name = "tsmiQPreviousMonth"
        Me.tsmiQPreviousMonth.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQPreviousMonth.Text = "Month"
        '
        'tsmiQPreviousYear
        '
        Me.tsmiQPreviousYear.BackColor = System.Drawing.Color.White
        Me.tsmiQPreviousYear.ForeColor = System.Drawing.Color.Black
        Me.tsmiQPreviousYear.Name = "tsmiQPreviousYear"
        Me.tsmiQPreviousYear.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQPreviousYear.Text = "Year"
        '
        'tsmiQCurrent
        '
        Me.tsmiQCurrent.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiQCurrentToday, Me.tsmiQCurrentWeek, Me.tsmiQCurrentMonth, Me.tsmiQCurrentYear})
        Me.tsmiQCurrent.ForeColor = System.Drawing.Color.Black
        Me.tsmiQCurrent.Name = "tsmiQCurrent"
        Me.tsmiQCurrent.Size = New System.Drawing.Size(124, 22)
        Me.tsmiQCurrent.Text = "Current"
        '
        'tsmiQCurrentToday
        '
        Me.tsmiQCurrentToday.BackColor = System.Drawing.Color.White
        Me.tsmiQCurrentToday.ForeColor = System.Drawing.Color.Black
        Me.tsmiQCurrentToday.Name = "tsmiQCurrentToday"
        Me.tsmiQCurrentToday.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQCurrentToday.Text = "Today"
        '
        'tsmiQCurrentWeek
        '
        Me.tsmiQCurrentWeek.BackColor = System.Drawing.Color.White
        Me.tsmiQCurrentWeek.ForeColor = System.Drawing.Color.Black
        Me.tsmiQCurrentWeek.Name = "tsmiQCurrentWeek"
        Me.tsmiQCurrentWeek.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQCurrentWeek.Text = "Week"
        '
        'tsmiQCurrentMonth
        '
        Me.tsmiQCurrentMonth.BackColor = System.Drawing.Color.White
        Me.tsmiQCurrentMonth.ForeColor = System.Drawing.Color.Black
        Me.tsmiQCurrentMonth.Name = "tsmiQCurrentMonth"
        Me.tsmiQCurrentMonth.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQCurrentMonth.Text = "Month"
        '
        'tsmiQCurrentYear
        '
        Me.tsmiQCurrentYear.BackColor = System.Drawing.Color.White
        Me.tsmiQCurrentYear.ForeColor = System.Drawing.Color.Black
        Me.tsmiQCurrentYear.Name = "tsmiQCurrentYear"
        Me.tsmiQCurrentYear.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQCurrentYear.Text = "Year"
        '
        'tsmiQNext
        '
        Me.tsmiQNext.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiQNextWeek, Me.tsmiQNextMonth, Me.tsmiQNextYear})
        Me.tsmiQNext.ForeColor = System.Drawing.Color.Black
        Me.tsmiQNext.Name = "tsmiQNext"
        Me.tsmiQNext.Size = New System.Drawing.Size(124, 22)
        Me.tsmiQNext.Text = "Next"
        '
        'tsmiQNextWeek
        '
        Me.tsmiQNextWeek.BackColor = System.Drawing.Color.White
        Me.tsmiQNextWeek.ForeColor = System.Drawing.Color.Black
        Me.tsmiQNextWeek.Name = "tsmiQNextWeek"
        Me.tsmiQNextWeek.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQNextWeek.Text = "Week"
        '
        'tsmiQNextMonth
        '
        Me.tsmiQNextMonth.BackColor = System.Drawing.Color.White
        Me.tsmiQNextMonth.ForeColor = System.Drawing.Color.Black
        Me.tsmiQNextMonth.Name = "tsmiQNextMonth"
        Me.tsmiQNextMonth.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQNextMonth.Text = "Month"
        '
        'tsmiQNextYear
        '
        Me.tsmiQNextYear.BackColor = System.Drawing.Color.White
        Me.tsmiQNextYear.ForeColor = System.Drawing.Color.Black
        Me.tsmiQNextYear.Name = "tsmiQNextYear"
        Me.tsmiQNextYear.Size = New System.Drawing.Size(111, 22)
        Me.tsmiQNextYear.Text = "Year"
        '
        'tsmiQAll
        '
        Me.tsmiQAll.BackColor = System.Drawing.Color.White
        Me.tsmiQAll.Name = "tsmiQAll"
        Me.tsmiQAll.Size = New System.Drawing.Size(124, 22)
        Me.tsmiQAll.Text = "All"
        '
        'cmsQuickDates
        '
        Me.cmsQuickDates.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiThisWeek, Me.tsmiLastWeek, Me.tsmiThisMonth, Me.tsmiLastMonth, Me.tsmiThisYear, Me.tsmiLastYear, Me.tsmiAll})
        Me.cmsQuickDates.Name = "cmsQuickDates"
        Me.cmsQuickDates.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cmsQuickDates.Size = New System.Drawing.Size(135, 158)
        '
        'tsmiThisWeek
        '
        Me.tsmiThisWeek.Name = "tsmiThisWeek"
        Me.tsmiThisWeek.Size = New System.Drawing.Size(134, 22)
        Me.tsmiThisWeek.Text = "This Week"
        '
        'tsmiLastWeek
        '
        Me.tsmiLastWeek.Name = "tsmiLastWeek"
        Me.tsmiLastWeek.Size = New System.Drawing.Size(134, 22)
        Me.tsmiLastWeek.Text = "Lask Week"
        '
        'tsmiThisMonth
        '
        Me.tsmiThisMonth.Name = "tsmiThisMonth"
        Me.tsmiThisMonth.Size = New System.Drawing.Size(134, 22)
        Me.tsmiThisMonth.Text = "This Month"
        '
        'tsmiLastMonth
        '
        Me.tsmiLastMonth.Name = "tsmiLastMonth"
        Me.tsmiLastMonth.Size = New System.Drawing.Size(134, 22)
        Me.tsmiLastMonth.Text = "Last Month"
        '
        'tsmiThisYear
        '
        Me.tsmiThisYear.Name = "tsmiThisYear"
        Me.tsmiThisYear.Size = New System.Drawing.Size(134, 22)
        Me.tsmiThisYear.Text = "This Year"
        '
        'tsmiLastYear
        '
        Me.tsmiLastYear.Name = "tsmiLastYear"
        Me.tsmiLastYear.Size = New System.Drawing.Size(134, 22)
        Me.tsmiLastYear.Text = "Last Year"
        '
        'tsmiAll
        '
        Me.tsmiAll.Name = "tsmiAll"
        Me.tsmiAll.Size = New System.Drawing.Size(134, 22)
        Me.tsmiAll.Text = "All"
        '
        'btnView
        '
        Me.btnView.BackColor = System.Drawing.Color.Maroon
        Me.btnView.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnView.ForeColor = System.Drawing.Color.White
        Me.btnView.Location = New System.Drawing.Point(119, 159)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(75, 23)
        Me.btnView.TabIndex = 52
        Me.btnView.Text = "View"
        Me.btnView.UseVisualStyleBackColor = False
        Me.btnView.Visible = False
        '
        'lblGrdName
        '
        Me.lblGrdName.AutoSize = True
        Me.lblGrdName.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold)
        Me.lblGrdName.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblGrdName.Location = New System.Drawing.Point(60, 19)
        Me.lblGrdName.Name = "lblGrdName"
        Me.lblGrdName.Size = New System.Drawing.Size(53, 19)
        Me.lblGrdName.TabIndex = 663
        Me.lblGrdName.Text = "Name"
        Me.lblGrdName.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'uegbCustomSearch
        '
        Me.uegbCustomSearch.Anchor = System.Windows.Forms.AnchorStyles.Top
        Appearance11.BackColor = System.Drawing.Color.White
        Appearance11.BackColor2 = System.Drawing.Color.White
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance11.FontData.Name = "Tahoma"
        Appearance11.FontData.SizeInPoints = 12.0!
        Me.uegbCustomSearch.Appearance = Appearance11
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance12.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance12.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.uegbCustomSearch.ContentAreaAppearance = Appearance12
        Me.uegbCustomSearch.Controls.Add(Me.UltraExpandableGroupBoxPanel1)
        Me.uegbCustomSearch.ExpandedSize = New System.Drawing.Size(500, 232)
        Me.uegbCustomSearch.ExpansionIndicator = Infragistics.Win.Misc.GroupBoxExpansionIndicator.Far
        Me.uegbCustomSearch.ExpansionIndicatorCollapsed = My.Resources.Resources.Search_w_2022
        Me.uegbCustomSearch.ExpansionIndicatorExpanded = My.Resources.Resources.Search_w_2022
        Me.uegbCustomSearch.ForeColor = System.Drawing.Color.Black
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance13.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance13.ForeColor = System.Drawing.Color.Black
        Me.uegbCustomSearch.HeaderAppearance = Appearance13
        Me.uegbCustomSearch.HeaderBorderStyle = CType(15, Infragistics.Win.UIElementBorderStyle)
        Me.uegbCustomSearch.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance14.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance14.FontData.BoldAsString = "False"
        Appearance14.ForeColor = System.Drawing.Color.White
        Me.uegbCustomSearch.HeaderCollapsedAppearance = Appearance14
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance15.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance15.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance15.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance15.FontData.BoldAsString = "False"
        Appearance15.ForeColor = System.Drawing.Color.White
        Me.uegbCustomSearch.HeaderExpandedAppearance = Appearance15
        Appearance16.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.uegbCustomSearch.HeaderHotTrackingAppearance = Appearance16
        Me.uegbCustomSearch.Location = New System.Drawing.Point(414, 12)
        Me.uegbCustomSearch.Name = "uegbCustomSearch"
        Me.uegbCustomSearch.Size = New System.Drawing.Size(500, 232)
        Me.uegbCustomSearch.TabIndex = 1144
        Me.uegbCustomSearch.Text = "Custom Date Filter"
        Me.uegbCustomSearch.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.uegbCustomSearch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.uegbCustomSearch.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        Me.uegbCustomSearch.Visible = False
        '
        'UltraExpandableGroupBoxPanel1
        '
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnSearchClose)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnDates)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblProject)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnView)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblCustomTitle)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblFromDate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnShow)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.cboProject)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.dtpToDate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.dtpFromDate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblEmployee)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.cboEmployee)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblToDate)
        Me.UltraExpandableGroupBoxPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraExpandableGroupBoxPanel1.Location = New System.Drawing.Point(3, 26)
        Me.UltraExpandableGroupBoxPanel1.Name = "UltraExpandableGroupBoxPanel1"
        Me.UltraExpandableGroupBoxPanel1.Size = New System.Drawing.Size(494, 203)
        Me.UltraExpandableGroupBoxPanel1.TabIndex = 0
        '
        'btnSearchClose
        '
        Me.btnSearchClose.BackColor = System.Drawing.Color.White
        Me.btnSearchClose.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnSearchClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnSearchClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchClose.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearchClose.ForeColor = System.Drawing.Color.Black
        Me.btnSearchClose.Location = New System.Drawing.Point(25, 157)
        Me.btnSearchClose.Name = "btnSearchClose"
        Me.btnSearchClose.Size = New System.Drawing.Size(79, 26)
        Me.btnSearchClose.TabIndex = 681
        Me.btnSearchClose.Text = "Close"
        Me.btnSearchClose.UseVisualStyleBackColor = False
        '
        'lblCustomTitle
        '
        Me.lblCustomTitle.AutoSize = True
        Me.lblCustomTitle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblCustomTitle.Location = New System.Drawing.Point(19, 16)
        Me.lblCustomTitle.Name = "lblCustomTitle"
        Me.lblCustomTitle.Size = New System.Drawing.Size(39, 16)
        Me.lblCustomTitle.TabIndex = 0
        Me.lblCustomTitle.Text = "Title"
        '
        'pnlMisTitle
        '
        Me.pnlMisTitle.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.pnlMisTitle.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.pnlMisTitle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.pnlMisTitle.Controls.Add(Me.pbMIS)
        Me.pnlMisTitle.Controls.Add(Me.lblFilteredBy)
        Me.pnlMisTitle.Controls.Add(Me.lblGrdName)
        Me.pnlMisTitle.Location = New System.Drawing.Point(0, 43)
        Me.pnlMisTitle.Name = "pnlMisTitle"
        Me.pnlMisTitle.Size = New System.Drawing.Size(1113, 55)
        Me.pnlMisTitle.TabIndex = 1147
        '
        'pbMIS
        '
        Me.pbMIS.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.pbMIS.BackgroundImage = My.Resources.Resources.MISPie2022
        Me.pbMIS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbMIS.Location = New System.Drawing.Point(24, 13)
        Me.pbMIS.Name = "pbMIS"
        Me.pbMIS.Size = New System.Drawing.Size(30, 30)
        Me.pbMIS.TabIndex = 1138
        Me.pbMIS.TabStop = False
        '
        'lblFilteredBy
        '
        Me.lblFilteredBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFilteredBy.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.lblFilteredBy.Font = New System.Drawing.Font("Arial", 11.25!)
        Me.lblFilteredBy.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblFilteredBy.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblFilteredBy.Location = New System.Drawing.Point(457, 19)
        Me.lblFilteredBy.Name = "lblFilteredBy"
        Me.lblFilteredBy.Size = New System.Drawing.Size(550, 17)
        Me.lblFilteredBy.TabIndex = 699
        Me.lblFilteredBy.Text = "Filtered By"
        Me.lblFilteredBy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Panel1
        '
        Me.Panel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Panel1.BackColor = System.Drawing.Color.White
        Me.Panel1.Controls.Add(Me.PictureBox1)
        Me.Panel1.Controls.Add(Me.txtCount)
        Me.Panel1.Controls.Add(Me.lblCount)
        Me.Panel1.Location = New System.Drawing.Point(693, 608)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(323, 99)
        Me.Panel1.TabIndex = 1148
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.LightGray
        Me.PictureBox1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBox1.Location = New System.Drawing.Point(-2, 43)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(326, 1)
        Me.PictureBox1.TabIndex = 1128
        Me.PictureBox1.TabStop = False
        '
        'txtCount
        '
        Me.txtCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.txtCount.BackColor = System.Drawing.Color.White
        Me.txtCount.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.txtCount.Font = New System.Drawing.Font("Arial Rounded MT Bold", 18.0!, System.Drawing.FontStyle.Bold)
        Me.txtCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.txtCount.Location = New System.Drawing.Point(140, 56)
        Me.txtCount.Name = "txtCount"
        Me.txtCount.ReadOnly = True
        Me.txtCount.Size = New System.Drawing.Size(176, 28)
        Me.txtCount.TabIndex = 109
        Me.txtCount.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'lblCount
        '
        Me.lblCount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.lblCount.AutoSize = True
        Me.lblCount.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.lblCount.ForeColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.lblCount.Location = New System.Drawing.Point(33, 59)
        Me.lblCount.Name = "lblCount"
        Me.lblCount.Size = New System.Drawing.Size(50, 22)
        Me.lblCount.TabIndex = 675
        Me.lblCount.Text = "Total"
        '
        'frmPMMIS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1028, 719)
        Me.Controls.Add(Me.uegbCustomSearch)
        Me.Controls.Add(Me.grdPMMIS)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.tsPMMIS)
        Me.Controls.Add(Me.ucPMMIS)
        Me.Controls.Add(Me.tvPMMIS)
        Me.Controls.Add(Me.pnlMisTitle)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPMMIS"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Project Manager MIS"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tsPMMIS.ResumeLayout(False)
        Me.tsPMMIS.PerformLayout()
        Me.cmsDateFilter.ResumeLayout(False)
        CType(Me.ucPMMIS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdPMMIS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsQuickDateQ.ResumeLayout(False)
        Me.cmsQuickDates.ResumeLayout(False)
        CType(Me.uegbCustomSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uegbCustomSearch.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.PerformLayout()
        Me.pnlMisTitle.ResumeLayout(False)
        Me.pnlMisTitle.PerformLayout()
        CType(Me.pbMIS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
