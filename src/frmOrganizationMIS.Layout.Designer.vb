Imports Infragistics.Win.UltraWinDock
Partial Class frmOrganizationMIS
    Inherits System.Windows.Forms.Form

#Region "Windows Forms Designer Code"

    '
    'Windows Forms Component Designer Code
    '
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim PaintElement1 As Infragistics.UltraChart.Resources.Appearance.PaintElement = New Infragistics.UltraChart.Resources.Appearance.PaintElement()
        Dim GradientEffect1 As Infragistics.UltraChart.Resources.Appearance.GradientEffect = New Infragistics.UltraChart.Resources.Appearance.GradientEffect()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrganizationMIS))
        Me.tvOrgMIS = New System.Windows.Forms.TreeView()
        Me.tsOrgMIS = New System.Windows.Forms.ToolStrip()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.tsbFilter = New System.Windows.Forms.ToolStripDropDownButton()
        Me.cmsDateFilter = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiPrevious = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPreWeek = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPreMonth = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiPreYear = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCurrent = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCurToday = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCurWeek = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCurMonth = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCurYear = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNext = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNextWeek = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNextMonth = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiNextYear = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiDateFilteAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiCustom = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsbZoom = New System.Windows.Forms.ToolStripButton()
        Me.tsbExportToPng = New System.Windows.Forms.ToolStripButton()
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel()
        Me.lblEmployee = New System.Windows.Forms.Label()
        Me.cboEmployee = New System.Windows.Forms.ComboBox()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.cboProject = New System.Windows.Forms.ComboBox()
        Me.btnShow = New System.Windows.Forms.Button()
        Me.lblFromDate = New System.Windows.Forms.Label()
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker()
        Me.lblToDate = New System.Windows.Forms.Label()
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker()
        Me.ucOrgMIS = New Infragistics.Win.UltraWinChart.UltraChart()
        Me.grdOrgMIS = New System.Windows.Forms.DataGridView()
        Me.udmOrgMIS = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._frmOrganizationMISUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmOrganizationMISUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmOrganizationMISUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmOrganizationMISUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmOrganizationMISAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.btnDates = New System.Windows.Forms.Button()
        Me.cmsQuickDateQ = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiQPrevious = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiQPreviousWeek = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiQPreviousMonth = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiQPreviousYear = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiQCurrent = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiQCurrentToday = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiQCurrentWeek = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiQCurrentMonth = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiQCurrentYear = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiQNext = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiQNextWeek = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiQNextMonth = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiQNextYear = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiQAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsQuickDates = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiThisWeek = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLastWeek = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiThisMonth = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLastMonth = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiThisYear = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLastYear = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnView = New System.Windows.Forms.Button()
        Me.lblGrdName = New System.Windows.Forms.Label()
        Me.ttORGMIS = New System.Windows.Forms.ToolTip(Me.components)
        Me.uegbCustomSearch = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.UltraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.btnSearchClose = New System.Windows.Forms.Button()
        Me.lblCustomTitle = New System.Windows.Forms.Label()
        Me.pnlMisTitle = New System.Windows.Forms.Panel()
        Me.pbMIS = New System.Windows.Forms.PictureBox()
        Me.lblFilteredBy = New System.Windows.Forms.Label()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.txtCount = New System.Windows.Forms.TextBox()
        Me.lblCount = New System.Windows.Forms.Label()
        Me.sfd_MIS = New System.Windows.Forms.SaveFileDialog()
        Me.tsOrgMIS.SuspendLayout()
        Me.cmsDateFilter.SuspendLayout()
        CType(Me.ucOrgMIS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdOrgMIS, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udmOrgMIS, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'tvOrgMIS
        '
        Me.tvOrgMIS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tvOrgMIS.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tvOrgMIS.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvOrgMIS.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.tvOrgMIS.ForeColor = System.Drawing.Color.Black
        Me.tvOrgMIS.HideSelection = False
        Me.tvOrgMIS.LineColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tvOrgMIS.Location = New System.Drawing.Point(8, 120)
        Me.tvOrgMIS.Name = "tvOrgMIS"
        Me.tvOrgMIS.Size = New System.Drawing.Size(220, 587)
        Me.tvOrgMIS.TabIndex = 19
        '
        'tsOrgMIS
        '
        Me.tsOrgMIS.BackColor = System.Drawing.Color.White
        Me.tsOrgMIS.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsOrgMIS.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsOrgMIS.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsOrgMIS.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsOrgMIS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnClose, Me.tsbFilter, Me.tsbZoom, Me.tsbExportToPng, Me.tsptitle})
        Me.tsOrgMIS.Location = New System.Drawing.Point(0, 0)
        Me.tsOrgMIS.Name = "tsOrgMIS"
        Me.tsOrgMIS.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsOrgMIS.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsOrgMIS.Size = New System.Drawing.Size(1028, 54)
        Me.tsOrgMIS.TabIndex = 20
        Me.tsOrgMIS.Text = "ToolStrip"
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(29, 41)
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
        Me.tsbExportToPng.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.tsbExportToPng.Name = "tsbExportToPng"
        Me.tsbExportToPng.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbExportToPng.Size = New System.Drawing.Size(67, 40)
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
        Me.tsptitle.Size = New System.Drawing.Size(140, 42)
        Me.tsptitle.Text = "Organization MIS"
        '
        'lblEmployee
        '
        Me.lblEmployee.AutoSize = True
        Me.lblEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployee.Location = New System.Drawing.Point(22, 86)
        Me.lblEmployee.Name = "lblEmployee"
        Me.lblEmployee.Size = New System.Drawing.Size(63, 16)
        Me.lblEmployee.TabIndex = 45
        Me.lblEmployee.Text = "Employee"
        '
        'cboEmployee
        '
        Me.cboEmployee.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmployee.ForeColor = System.Drawing.Color.Black
        Me.cboEmployee.FormattingEnabled = True
        Me.cboEmployee.Location = New System.Drawing.Point(112, 82)
        Me.cboEmployee.Name = "cboEmployee"
        Me.cboEmployee.Size = New System.Drawing.Size(338, 24)
        Me.cboEmployee.TabIndex = 44
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProject.Location = New System.Drawing.Point(22, 55)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(48, 16)
        Me.lblProject.TabIndex = 38
        Me.lblProject.Text = "Project"
        '
        'cboProject
        '
        Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProject.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProject.ForeColor = System.Drawing.Color.Black
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.Items.AddRange(New Object() {"<<All>>"})
        Me.cboProject.Location = New System.Drawing.Point(112, 51)
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(338, 24)
        Me.cboProject.TabIndex = 37
        '
        'btnShow
        '
        Me.btnShow.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnShow.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnShow.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.btnShow.ForeColor = System.Drawing.Color.White
        Me.btnShow.Location = New System.Drawing.Point(341, 165)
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
        Me.lblFromDate.Location = New System.Drawing.Point(22, 118)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(68, 16)
        Me.lblFromDate.TabIndex = 39
        Me.lblFromDate.Text = "From Date"
        '
        'dtpToDate
        '
        Me.dtpToDate.Checked = False
        Me.dtpToDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToDate.Location = New System.Drawing.Point(286, 114)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.ShowCheckBox = True
        Me.dtpToDate.Size = New System.Drawing.Size(123, 23)
        Me.dtpToDate.TabIndex = 42
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToDate.Location = New System.Drawing.Point(261, 118)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(23, 16)
        Me.lblToDate.TabIndex = 40
        Me.lblToDate.Text = "To"
        '
        'dtpFromDate
        '
        Me.dtpFromDate.Checked = False
        Me.dtpFromDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromDate.Location = New System.Drawing.Point(112, 114)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.ShowCheckBox = True
        Me.dtpFromDate.Size = New System.Drawing.Size(123, 23)
        Me.dtpFromDate.TabIndex = 41
        '
        'ucOrgMIS
        '
        Me.ucOrgMIS.ChartType = Infragistics.UltraChart.Shared.Styles.ChartType.PieChart
        Me.ucOrgMIS.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.ucOrgMIS.Axis.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        PaintElement1.ElementType = Infragistics.UltraChart.Shared.Styles.PaintElementType.None
        PaintElement1.Fill = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(220, Byte), Integer))
        Me.ucOrgMIS.Axis.PE = PaintElement1
        Me.ucOrgMIS.Axis.X.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucOrgMIS.Axis.X.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucOrgMIS.Axis.X.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucOrgMIS.Axis.X.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucOrgMIS.Axis.X.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucOrgMIS.Axis.X.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucOrgMIS.Axis.X.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucOrgMIS.Axis.X.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucOrgMIS.Axis.X.Labels.SeriesLabels.FormatString = ""
        Me.ucOrgMIS.Axis.X.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucOrgMIS.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucOrgMIS.Axis.X.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucOrgMIS.Axis.X.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucOrgMIS.Axis.X.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucOrgMIS.Axis.X.LineThickness = 1
        Me.ucOrgMIS.Axis.X.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucOrgMIS.Axis.X.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucOrgMIS.Axis.X.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucOrgMIS.Axis.X.MajorGridLines.Visible = True
        Me.ucOrgMIS.Axis.X.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucOrgMIS.Axis.X.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucOrgMIS.Axis.X.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucOrgMIS.Axis.X.MinorGridLines.Visible = False
        Me.ucOrgMIS.Axis.X.TickmarkInterval = 0.5R
        Me.ucOrgMIS.Axis.X.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucOrgMIS.Axis.X.Visible = True
        Me.ucOrgMIS.Axis.X2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucOrgMIS.Axis.X2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucOrgMIS.Axis.X2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucOrgMIS.Axis.X2.Labels.ItemFormatString = ""
        Me.ucOrgMIS.Axis.X2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucOrgMIS.Axis.X2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucOrgMIS.Axis.X2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucOrgMIS.Axis.X2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucOrgMIS.Axis.X2.Labels.SeriesLabels.FormatString = ""
        Me.ucOrgMIS.Axis.X2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucOrgMIS.Axis.X2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucOrgMIS.Axis.X2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucOrgMIS.Axis.X2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucOrgMIS.Axis.X2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucOrgMIS.Axis.X2.LineThickness = 1
        Me.ucOrgMIS.Axis.X2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucOrgMIS.Axis.X2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucOrgMIS.Axis.X2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucOrgMIS.Axis.X2.MajorGridLines.Visible = True
        Me.ucOrgMIS.Axis.X2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucOrgMIS.Axis.X2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucOrgMIS.Axis.X2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucOrgMIS.Axis.X2.MinorGridLines.Visible = False
        Me.ucOrgMIS.Axis.X2.TickmarkInterval = 0.5R
        Me.ucOrgMIS.Axis.X2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucOrgMIS.Axis.X2.Visible = False
        Me.ucOrgMIS.Axis.Y.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucOrgMIS.Axis.Y.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucOrgMIS.Axis.Y.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucOrgMIS.Axis.Y.Labels.ItemFormatString = "<DATA_VALUE:00.##>"
        Me.ucOrgMIS.Axis.Y.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucOrgMIS.Axis.Y.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucOrgMIS.Axis.Y.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucOrgMIS.Axis.Y.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucOrgMIS.Axis.Y.Labels.SeriesLabels.FormatString = ""
        Me.ucOrgMIS.Axis.Y.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucOrgMIS.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucOrgMIS.Axis.Y.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucOrgMIS.Axis.Y.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucOrgMIS.Axis.Y.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucOrgMIS.Axis.Y.LineThickness = 1
        Me.ucOrgMIS.Axis.Y.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucOrgMIS.Axis.Y.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucOrgMIS.Axis.Y.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucOrgMIS.Axis.Y.MajorGridLines.Visible = True
        Me.ucOrgMIS.Axis.Y.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucOrgMIS.Axis.Y.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucOrgMIS.Axis.Y.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucOrgMIS.Axis.Y.MinorGridLines.Visible = False
        Me.ucOrgMIS.Axis.Y.TickmarkInterval = 0.5R
        Me.ucOrgMIS.Axis.Y.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucOrgMIS.Axis.Y.Visible = True
        Me.ucOrgMIS.Axis.Y2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucOrgMIS.Axis.Y2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucOrgMIS.Axis.Y2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucOrgMIS.Axis.Y2.Labels.ItemFormatString = ""
        Me.ucOrgMIS.Axis.Y2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucOrgMIS.Axis.Y2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucOrgMIS.Axis.Y2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucOrgMIS.Axis.Y2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucOrgMIS.Axis.Y2.Labels.SeriesLabels.FormatString = ""
        Me.ucOrgMIS.Axis.Y2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucOrgMIS.Axis.Y2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucOrgMIS.Axis.Y2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucOrgMIS.Axis.Y2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucOrgMIS.Axis.Y2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucOrgMIS.Axis.Y2.LineThickness = 1
        Me.ucOrgMIS.Axis.Y2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucOrgMIS.Axis.Y2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucOrgMIS.Axis.Y2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucOrgMIS.Axis.Y2.MajorGridLines.Visible = True
        Me.ucOrgMIS.Axis.Y2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucOrgMIS.Axis.Y2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucOrgMIS.Axis.Y2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucOrgMIS.Axis.Y2.MinorGridLines.Visible = False
        Me.ucOrgMIS.Axis.Y2.TickmarkInterval = 0.5R
        Me.ucOrgMIS.Axis.Y2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucOrgMIS.Axis.Y2.Visible = False
        Me.ucOrgMIS.Axis.Z.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucOrgMIS.Axis.Z.Labels.FontColor = System.Drawing.Color.DimGray
        Me.ucOrgMIS.Axis.Z.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucOrgMIS.Axis.Z.Labels.ItemFormatString = "<ITEM_LABEL>"
        Me.ucOrgMIS.Axis.Z.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucOrgMIS.Axis.Z.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucOrgMIS.Axis.Z.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucOrgMIS.Axis.Z.Labels.SeriesLabels.FontColor = System.Drawing.Color.DimGray
        Me.ucOrgMIS.Axis.Z.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucOrgMIS.Axis.Z.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucOrgMIS.Axis.Z.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucOrgMIS.Axis.Z.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucOrgMIS.Axis.Z.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucOrgMIS.Axis.Z.LineThickness = 1
        Me.ucOrgMIS.Axis.Z.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucOrgMIS.Axis.Z.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucOrgMIS.Axis.Z.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucOrgMIS.Axis.Z.MajorGridLines.Visible = True
        Me.ucOrgMIS.Axis.Z.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucOrgMIS.Axis.Z.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucOrgMIS.Axis.Z.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucOrgMIS.Axis.Z.MinorGridLines.Visible = False
        Me.ucOrgMIS.Axis.Z.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucOrgMIS.Axis.Z.Visible = False
        Me.ucOrgMIS.Axis.Z2.Labels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucOrgMIS.Axis.Z2.Labels.FontColor = System.Drawing.Color.Gray
        Me.ucOrgMIS.Axis.Z2.Labels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucOrgMIS.Axis.Z2.Labels.ItemFormatString = ""
        Me.ucOrgMIS.Axis.Z2.Labels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucOrgMIS.Axis.Z2.Labels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucOrgMIS.Axis.Z2.Labels.SeriesLabels.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.ucOrgMIS.Axis.Z2.Labels.SeriesLabels.FontColor = System.Drawing.Color.Gray
        Me.ucOrgMIS.Axis.Z2.Labels.SeriesLabels.HorizontalAlign = System.Drawing.StringAlignment.Near
        Me.ucOrgMIS.Axis.Z2.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
        Me.ucOrgMIS.Axis.Z2.Labels.SeriesLabels.Orientation = Infragistics.UltraChart.Shared.Styles.TextOrientation.HorizontalLeftFacing
        Me.ucOrgMIS.Axis.Z2.Labels.SeriesLabels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucOrgMIS.Axis.Z2.Labels.VerticalAlign = System.Drawing.StringAlignment.Center
        Me.ucOrgMIS.Axis.Z2.LineThickness = 1
        Me.ucOrgMIS.Axis.Z2.MajorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucOrgMIS.Axis.Z2.MajorGridLines.Color = System.Drawing.Color.Gainsboro
        Me.ucOrgMIS.Axis.Z2.MajorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucOrgMIS.Axis.Z2.MajorGridLines.Visible = True
        Me.ucOrgMIS.Axis.Z2.MinorGridLines.AlphaLevel = CType(255, Byte)
        Me.ucOrgMIS.Axis.Z2.MinorGridLines.Color = System.Drawing.Color.LightGray
        Me.ucOrgMIS.Axis.Z2.MinorGridLines.DrawStyle = Infragistics.UltraChart.Shared.Styles.LineDrawStyle.Dot
        Me.ucOrgMIS.Axis.Z2.MinorGridLines.Visible = False
        Me.ucOrgMIS.Axis.Z2.TickmarkStyle = Infragistics.UltraChart.Shared.Styles.AxisTickStyle.Smart
        Me.ucOrgMIS.Axis.Z2.Visible = False
        Me.ucOrgMIS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ucOrgMIS.Border.Color = System.Drawing.Color.Transparent
        Me.ucOrgMIS.ColorModel.AlphaLevel = CType(150, Byte)
        Me.ucOrgMIS.ColorModel.ColorBegin = System.Drawing.Color.Pink
        Me.ucOrgMIS.ColorModel.ColorEnd = System.Drawing.Color.DarkRed
        Me.ucOrgMIS.ColorModel.ModelStyle = Infragistics.UltraChart.Shared.Styles.ColorModels.CustomLinear
        Me.ucOrgMIS.Effects.Effects.Add(GradientEffect1)
        Me.ucOrgMIS.Legend.BackgroundColor = System.Drawing.Color.White
        Me.ucOrgMIS.Legend.BorderColor = System.Drawing.Color.White
        Me.ucOrgMIS.Legend.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.ucOrgMIS.Legend.Visible = True
        Me.ucOrgMIS.Location = New System.Drawing.Point(238, 119)
        Me.ucOrgMIS.Name = "ucOrgMIS"
        Me.ucOrgMIS.Size = New System.Drawing.Size(449, 586)
        Me.ucOrgMIS.TabIndex = 48
        Me.ucOrgMIS.Tooltips.FormatString = "<ITEM_LABEL>: <DATA_VALUE:00.##>"
        Me.ucOrgMIS.Tooltips.HighlightFillColor = System.Drawing.Color.DimGray
        Me.ucOrgMIS.Tooltips.HighlightOutlineColor = System.Drawing.Color.DarkGray
        '
        'grdOrgMIS
        '
        Me.grdOrgMIS.AllowUserToAddRows = False
        Me.grdOrgMIS.AllowUserToDeleteRows = False
        Me.grdOrgMIS.AllowUserToOrderColumns = True
        Me.grdOrgMIS.AllowUserToResizeRows = False
        Me.grdOrgMIS.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdOrgMIS.BackgroundColor = System.Drawing.Color.White
        Me.grdOrgMIS.BorderStyle = System.Windows.Forms.BorderStyle.None
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdOrgMIS.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.grdOrgMIS.ColumnHeadersHeight = 30
        Me.grdOrgMIS.EnableHeadersVisualStyles = False
        Me.grdOrgMIS.GridColor = System.Drawing.Color.WhiteSmoke
        Me.grdOrgMIS.Location = New System.Drawing.Point(694, 119)
        Me.grdOrgMIS.MultiSelect = False
        Me.grdOrgMIS.Name = "grdOrgMIS"
        Me.grdOrgMIS.ReadOnly = True
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdOrgMIS.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.grdOrgMIS.RowHeadersVisible = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        Me.grdOrgMIS.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.grdOrgMIS.RowTemplate.Height = 20
        Me.grdOrgMIS.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdOrgMIS.Size = New System.Drawing.Size(323, 514)
        Me.grdOrgMIS.TabIndex = 47
        Me.grdOrgMIS.TabStop = False
        '
        'udmOrgMIS
        '
        Me.udmOrgMIS.CaptionButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.udmOrgMIS.CaptionStyle = CType(6, Infragistics.Win.UltraWinDock.CaptionStyle)
        Me.udmOrgMIS.HostControl = Me
        Me.udmOrgMIS.ShowCloseButton = False
        Me.udmOrgMIS.ShowDisabledButtons = False
        Me.udmOrgMIS.ShowMenuButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.udmOrgMIS.ShowPinButton = False
        Me.udmOrgMIS.SplitterBarWidth = 1
        Appearance1.BackColor = System.Drawing.Color.Silver
        Me.udmOrgMIS.UnpinnedTabAreaAppearance = Appearance1
        '
        '_frmOrganizationMISUnpinnedTabAreaLeft
        '
        Me._frmOrganizationMISUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._frmOrganizationMISUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmOrganizationMISUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 54)
        Me._frmOrganizationMISUnpinnedTabAreaLeft.Name = "_frmOrganizationMISUnpinnedTabAreaLeft"
        Me._frmOrganizationMISUnpinnedTabAreaLeft.Owner = Me.udmOrgMIS
        Me._frmOrganizationMISUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 665)
        Me._frmOrganizationMISUnpinnedTabAreaLeft.TabIndex = 52
        '
        '_frmOrganizationMISUnpinnedTabAreaRight
        '
        Me._frmOrganizationMISUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._frmOrganizationMISUnpinnedTabAreaRight.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmOrganizationMISUnpinnedTabAreaRight.Location = New System.Drawing.Point(1028, 54)
        Me._frmOrganizationMISUnpinnedTabAreaRight.Name = "_frmOrganizationMISUnpinnedTabAreaRight"
        Me._frmOrganizationMISUnpinnedTabAreaRight.Owner = Me.udmOrgMIS
        Me._frmOrganizationMISUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 665)
        Me._frmOrganizationMISUnpinnedTabAreaRight.TabIndex = 53
        '
        '_frmOrganizationMISUnpinnedTabAreaTop
        '
        Me._frmOrganizationMISUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._frmOrganizationMISUnpinnedTabAreaTop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmOrganizationMISUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 54)
        Me._frmOrganizationMISUnpinnedTabAreaTop.Name = "_frmOrganizationMISUnpinnedTabAreaTop"
        Me._frmOrganizationMISUnpinnedTabAreaTop.Owner = Me.udmOrgMIS
        Me._frmOrganizationMISUnpinnedTabAreaTop.Size = New System.Drawing.Size(1028, 0)
        Me._frmOrganizationMISUnpinnedTabAreaTop.TabIndex = 54
        '
        '_frmOrganizationMISUnpinnedTabAreaBottom
        '
        Me._frmOrganizationMISUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._frmOrganizationMISUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmOrganizationMISUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 719)
        Me._frmOrganizationMISUnpinnedTabAreaBottom.Name = "_frmOrganizationMISUnpinnedTabAreaBottom"
        Me._frmOrganizationMISUnpinnedTabAreaBottom.Owner = Me.udmOrgMIS
        Me._frmOrganizationMISUnpinnedTabAreaBottom.Size = New System.Drawing.Size(1028, 0)
        Me._frmOrganizationMISUnpinnedTabAreaBottom.TabIndex = 55
        '
        '_frmOrganizationMISAutoHideControl
        '
        Me._frmOrganizationMISAutoHideControl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmOrganizationMISAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._frmOrganizationMISAutoHideControl.Name = "_frmOrganizationMISAutoHideControl"
        Me._frmOrganizationMISAutoHideControl.Owner = Me.udmOrgMIS
        Me._frmOrganizationMISAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._frmOrganizationMISAutoHideControl.TabIndex = 56
        '
        'btnDates
        '
        Me.btnDates.AutoSize = True
        Me.btnDates.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnDates.ContextMenuStrip = Me.cmsQuickDateQ
        Me.btnDates.FlatAppearance.BorderSize = 0
        Me.btnDates.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnDates.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDates.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.btnDates.ForeColor = System.Drawing.Color.Black
        Me.btnDates.Location = New System.Drawing.Point(422, 114)
        Me.btnDates.Name = "btnDates"
        Me.btnDates.Size = New System.Drawing.Size(30, 28)
        Me.btnDates.TabIndex = 673
        Me.btnDates.Text = "Q"
        Me.ttORGMIS.SetToolTip(Me.btnDates, "Quick Link")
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
        Me.btnView.BackColor = System.Drawing.Color.DarkRed
        Me.btnView.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnView.Location = New System.Drawing.Point(345, 9)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(56, 23)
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
        Me.lblGrdName.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'uegbCustomSearch
        '
        Me.uegbCustomSearch.Anchor = System.Windows.Forms.AnchorStyles.Top
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BackColor2 = System.Drawing.Color.White
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance2.FontData.Name = "Tahoma"
        Appearance2.FontData.SizeInPoints = 12.0!
        Me.uegbCustomSearch.Appearance = Appearance2
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance3.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.uegbCustomSearch.ContentAreaAppearance = Appearance3
        Me.uegbCustomSearch.Controls.Add(Me.UltraExpandableGroupBoxPanel1)
        Me.uegbCustomSearch.ExpandedSize = New System.Drawing.Size(485, 244)
        Me.uegbCustomSearch.ExpansionIndicator = CType(3, Infragistics.Win.Misc.GroupBoxExpansionIndicator)
        Me.uegbCustomSearch.ExpansionIndicatorCollapsed = My.Resources.Resources.Search_w_2022
        Me.uegbCustomSearch.ExpansionIndicatorExpanded = My.Resources.Resources.Search_w_2022
        Me.uegbCustomSearch.ForeColor = System.Drawing.Color.Black
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance4.ForeColor = System.Drawing.Color.Black
        Me.uegbCustomSearch.HeaderAppearance = Appearance4
        Me.uegbCustomSearch.HeaderBorderStyle = CType(15, Infragistics.Win.UIElementBorderStyle)
        Me.uegbCustomSearch.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.ForeColor = System.Drawing.Color.White
        Me.uegbCustomSearch.HeaderCollapsedAppearance = Appearance5
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance6.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance6.FontData.BoldAsString = "False"
        Appearance6.ForeColor = System.Drawing.Color.White
        Me.uegbCustomSearch.HeaderExpandedAppearance = Appearance6
        Appearance7.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.uegbCustomSearch.HeaderHotTrackingAppearance = Appearance7
        Me.uegbCustomSearch.Location = New System.Drawing.Point(233, 12)
        Me.uegbCustomSearch.Name = "uegbCustomSearch"
        Me.uegbCustomSearch.Size = New System.Drawing.Size(485, 244)
        Me.uegbCustomSearch.TabIndex = 1146
        Me.uegbCustomSearch.Text = "Custom Date Filter"
        Me.uegbCustomSearch.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.uegbCustomSearch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.uegbCustomSearch.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        Me.uegbCustomSearch.Visible = False
        '
        'UltraExpandableGroupBoxPanel1
        '
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnSearchClose)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnDates)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnView)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblCustomTitle)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.dtpToDate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.cboEmployee)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnShow)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblToDate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblProject)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblEmployee)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.cboProject)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.dtpFromDate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblFromDate)
        Me.UltraExpandableGroupBoxPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraExpandableGroupBoxPanel1.Location = New System.Drawing.Point(3, 26)
        Me.UltraExpandableGroupBoxPanel1.Name = "UltraExpandableGroupBoxPanel1"
        Me.UltraExpandableGroupBoxPanel1.Size = New System.Drawing.Size(479, 215)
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
        Me.btnSearchClose.Location = New System.Drawing.Point(22, 165)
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
        Me.lblCustomTitle.Location = New System.Drawing.Point(22, 16)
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
        Me.pnlMisTitle.Location = New System.Drawing.Point(0, 52)
        Me.pnlMisTitle.Name = "pnlMisTitle"
        Me.pnlMisTitle.Size = New System.Drawing.Size(1028, 55)
        Me.pnlMisTitle.TabIndex = 1149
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
        Me.Panel1.Location = New System.Drawing.Point(694, 608)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(323, 99)
        Me.Panel1.TabIndex = 1150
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
        'frmOrganizationMIS
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1028, 719)
        Me.Controls.Add(Me._frmOrganizationMISAutoHideControl)
        Me.Controls.Add(Me.uegbCustomSearch)
        Me.Controls.Add(Me.grdOrgMIS)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.pnlMisTitle)
        Me.Controls.Add(Me.tvOrgMIS)
        Me.Controls.Add(Me.ucOrgMIS)
        Me.Controls.Add(Me._frmOrganizationMISUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._frmOrganizationMISUnpinnedTabAreaTop)
        Me.Controls.Add(Me._frmOrganizationMISUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._frmOrganizationMISUnpinnedTabAreaRight)
        Me.Controls.Add(Me.tsOrgMIS)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmOrganizationMIS"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Organization MIS"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tsOrgMIS.ResumeLayout(False)
        Me.tsOrgMIS.PerformLayout()
        Me.cmsDateFilter.ResumeLayout(False)
        CType(Me.ucOrgMIS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdOrgMIS, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udmOrgMIS, System.ComponentModel.ISupportInitialize).EndInit()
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

#End Region

End Class
