Partial Class frmOrganizationReport
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrganizationReport))
        Me.tvOrgReports = New System.Windows.Forms.TreeView
        Me.tsOrgReport = New System.Windows.Forms.ToolStrip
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
        Me.tsmioptions = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsmiSRFilter = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSRGroup = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSRAggregate = New System.Windows.Forms.ToolStripMenuItem
        Me.tsbFieldChooser = New System.Windows.Forms.ToolStripButton
        Me.btnExportExcel = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsmiOpen = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSaveAs = New System.Windows.Forms.ToolStripMenuItem
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel
        Me.ExportExcel = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.grdReports = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.lblText = New System.Windows.Forms.Label
        Me.udmOrgReport = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._frmOrganizationReportUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmOrganizationReportUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmOrganizationReportUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmOrganizationReportUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmOrganizationReportAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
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
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker
        Me.lblToDate = New System.Windows.Forms.Label
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker
        Me.btnShow = New System.Windows.Forms.Button
        Me.lblFromDate = New System.Windows.Forms.Label
        Me.Cmsquickdates = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmithisweek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiLastWeek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiThisMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiLastMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiThisYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiLastYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAll = New System.Windows.Forms.ToolStripMenuItem
        Me.ttorgreport = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblemp = New System.Windows.Forms.Label
        Me.cboEmployee = New System.Windows.Forms.ComboBox
        Me.lblRptLoadmsg = New System.Windows.Forms.Label
        Me.uegbSearchBox = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.cboProject = New System.Windows.Forms.ComboBox
        Me.lblProject = New System.Windows.Forms.Label
        Me.cboTask = New System.Windows.Forms.ComboBox
        Me.lblTask = New System.Windows.Forms.Label
        Me.btnSearchClose = New System.Windows.Forms.Button
        Me.lblCustomTitle = New System.Windows.Forms.Label
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblFilteredBy = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.sfdExcelFile = New System.Windows.Forms.SaveFileDialog
        Me.tsOrgReport.SuspendLayout()
        Me.cmsDateFilter.SuspendLayout()
        CType(Me.grdReports, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udmOrgReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsQuickDateQ.SuspendLayout()
        Me.Cmsquickdates.SuspendLayout()
        CType(Me.uegbSearchBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uegbSearchBox.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel1.SuspendLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tvOrgReports
        '
        Me.tvOrgReports.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles))
        Me.tvOrgReports.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tvOrgReports.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvOrgReports.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.tvOrgReports.ForeColor = System.Drawing.Color.Black
        Me.tvOrgReports.HideSelection = False
        Me.tvOrgReports.LineColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tvOrgReports.Location = New System.Drawing.Point(0, 118)
        Me.tvOrgReports.Name = "tvOrgReports"
        Me.tvOrgReports.Size = New System.Drawing.Size(237, 616)
        Me.tvOrgReports.TabIndex = 18
        '
        'tsOrgReport
        '
        Me.tsOrgReport.BackColor = System.Drawing.Color.White
        Me.tsOrgReport.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsOrgReport.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsOrgReport.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsOrgReport.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnClose, Me.tsbFilter, Me.tsmioptions, Me.tsbFieldChooser, Me.btnExportExcel, Me.tsptitle})
        Me.tsOrgReport.Location = New System.Drawing.Point(0, 0)
        Me.tsOrgReport.Name = "tsOrgReport"
        Me.tsOrgReport.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsOrgReport.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsOrgReport.Size = New System.Drawing.Size(1028, 55)
        Me.tsOrgReport.TabIndex = 17
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 41)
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
        Me.tsbFilter.Size = New System.Drawing.Size(84, 41)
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
        'tsmioptions
        '
        Me.tsmioptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSRFilter, Me.tsmiSRGroup, Me.tsmiSRAggregate})
        Me.tsmioptions.Image = My.Resources.Resources.SmartReport2022
        Me.tsmioptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsmioptions.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.tsmioptions.Name = "tsmioptions"
        Me.tsmioptions.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsmioptions.Size = New System.Drawing.Size(109, 41)
        Me.tsmioptions.Text = "Smart Report"
        Me.tsmioptions.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsmioptions.ToolTipText = "Smart Report (Ctrl S)"
        '
        'tsmiSRFilter
        '
        Me.tsmiSRFilter.BackColor = System.Drawing.Color.White
        Me.tsmiSRFilter.Name = "tsmiSRFilter"
        Me.tsmiSRFilter.Size = New System.Drawing.Size(129, 22)
        Me.tsmiSRFilter.Text = "Filter"
        '
        'tsmiSRGroup
        '
        Me.tsmiSRGroup.BackColor = System.Drawing.Color.White
        Me.tsmiSRGroup.Name = "tsmiSRGroup"
        Me.tsmiSRGroup.Size = New System.Drawing.Size(129, 22)
        Me.tsmiSRGroup.Text = "Group"
        '
        'tsmiSRAggregate
        '
        Me.tsmiSRAggregate.BackColor = System.Drawing.Color.White
        Me.tsmiSRAggregate.Name = "tsmiSRAggregate"
        Me.tsmiSRAggregate.Size = New System.Drawing.Size(129, 22)
        Me.tsmiSRAggregate.Text = "Aggregate"
        '
        'tsbFieldChooser
        '
        Me.tsbFieldChooser.Image = My.Resources.Resources.FieldChooser2022
        Me.tsbFieldChooser.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFieldChooser.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.tsbFieldChooser.Name = "tsbFieldChooser"
        Me.tsbFieldChooser.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbFieldChooser.Size = New System.Drawing.Size(103, 41)
        Me.tsbFieldChooser.Text = "Field Chooser"
        Me.tsbFieldChooser.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbFieldChooser.Visible = False
        '
        'btnExportExcel
        '
        Me.btnExportExcel.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiOpen, Me.tsmiSaveAs})
        Me.btnExportExcel.Image = My.Resources.Resources.Excel2022
        Me.btnExportExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExportExcel.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnExportExcel.Name = "btnExportExcel"
        Me.btnExportExcel.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnExportExcel.Size = New System.Drawing.Size(118, 41)
        Me.btnExportExcel.Text = "Export To Excel"
        Me.btnExportExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsmiOpen
        '
        Me.tsmiOpen.Name = "tsmiOpen"
        Me.tsmiOpen.Size = New System.Drawing.Size(152, 22)
        Me.tsmiOpen.Text = "Open"
        '
        'tsmiSaveAs
        '
        Me.tsmiSaveAs.Name = "tsmiSaveAs"
        Me.tsmiSaveAs.Size = New System.Drawing.Size(152, 22)
        Me.tsmiSaveAs.Text = "Save As"
        '
        'tsptitle
        '
        Me.tsptitle.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsptitle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsptitle.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.tsptitle.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsptitle.Name = "tsptitle"
        Me.tsptitle.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tsptitle.Size = New System.Drawing.Size(170, 43)
        Me.tsptitle.Text = "Organization Reports"
        '
        'grdReports
        '
        Me.grdReports.Anchor = (CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.BackColor2 = System.Drawing.Color.White
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.BorderColor = System.Drawing.Color.Gainsboro
        Me.grdReports.DisplayLayout.Appearance = Appearance9
        Me.grdReports.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance14.ForeColor = System.Drawing.Color.White
        Me.grdReports.DisplayLayout.CaptionAppearance = Appearance14
        Me.grdReports.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance7.BorderColor = System.Drawing.SystemColors.Window
        Me.grdReports.DisplayLayout.GroupByBox.Appearance = Appearance7
        Appearance3.ForeColor = System.Drawing.Color.Black
        Me.grdReports.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance3
        Me.grdReports.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.BackColor2 = System.Drawing.Color.Gray
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance4.ForeColor = System.Drawing.Color.DimGray
        Me.grdReports.DisplayLayout.GroupByBox.PromptAppearance = Appearance4
        Me.grdReports.DisplayLayout.MaxColScrollRegions = 1
        Me.grdReports.DisplayLayout.MaxRowScrollRegions = 1
        Appearance1.BackColor = System.Drawing.SystemColors.Window
        Appearance1.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grdReports.DisplayLayout.Override.ActiveCellAppearance = Appearance1
        Appearance6.BackColor = System.Drawing.Color.LightGray
        Appearance6.ForeColor = System.Drawing.Color.Black
        Me.grdReports.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.grdReports.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.grdReports.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdReports.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdReports.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        Me.grdReports.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdReports.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grdReports.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance8.BackColor = System.Drawing.SystemColors.Window
        Me.grdReports.DisplayLayout.Override.CardAreaAppearance = Appearance8
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Appearance13.TextTrimming = Infragistics.Win.TextTrimming.Word
        Me.grdReports.DisplayLayout.Override.CellAppearance = Appearance13
        Me.grdReports.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grdReports.DisplayLayout.Override.CellPadding = 0
        Me.grdReports.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.BackColor2 = System.Drawing.Color.Gray
        Appearance5.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Appearance5.BorderColor = System.Drawing.SystemColors.Window
        Me.grdReports.DisplayLayout.Override.GroupByRowAppearance = Appearance5
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(117, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(117, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.FontData.SizeInPoints = 9.0!
        Appearance2.ForeColor = System.Drawing.Color.White
        Appearance2.TextHAlignAsString = "Left"
        Me.grdReports.DisplayLayout.Override.HeaderAppearance = Appearance2
        Me.grdReports.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grdReports.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.grdReports.DisplayLayout.Override.RowAppearance = Appearance12
        Appearance11.BackColor = System.Drawing.Color.Silver
        Appearance11.BackColor2 = System.Drawing.Color.White
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grdReports.DisplayLayout.Override.RowSelectorAppearance = Appearance11
        Me.grdReports.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance10.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grdReports.DisplayLayout.Override.TemplateAddRowAppearance = Appearance10
        Me.grdReports.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdReports.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdReports.Location = New System.Drawing.Point(253, 118)
        Me.grdReports.Name = "grdReports"
        Me.grdReports.Size = New System.Drawing.Size(769, 616)
        Me.grdReports.TabIndex = 25
        '
        'lblText
        '
        Me.lblText.AutoSize = True
        Me.lblText.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblText.Location = New System.Drawing.Point(65, 21)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(59, 18)
        Me.lblText.TabIndex = 663
        Me.lblText.Text = "Name"
        Me.lblText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'udmOrgReport
        '
        Me.udmOrgReport.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.Fast
        Me.udmOrgReport.AutoHideDelay = 100
        Me.udmOrgReport.BorderStyleSplitterBars = Infragistics.Win.UIElementBorderStyle.None
        Me.udmOrgReport.CaptionButtonStyle = Infragistics.Win.UIElementButtonStyle.WindowsReplacement
        Me.udmOrgReport.CaptionStyle = Infragistics.Win.UltraWinDock.CaptionStyle.Large
        Me.udmOrgReport.HostControl = Me
        Me.udmOrgReport.ShowCloseButton = False
        Me.udmOrgReport.ShowDisabledButtons = False
        Me.udmOrgReport.ShowMenuButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.udmOrgReport.ShowPinButton = False
        Appearance22.BackColor = System.Drawing.Color.LightGray
        Me.udmOrgReport.SplitterBarAppearance = Appearance22
        Me.udmOrgReport.SplitterBarWidth = 2
        Appearance15.BackColor = System.Drawing.Color.Silver
        Me.udmOrgReport.UnpinnedTabAreaAppearance = Appearance15
        Me.udmOrgReport.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.Flat
        '
        '_frmOrganizationReportUnpinnedTabAreaLeft
        '
        Me._frmOrganizationReportUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._frmOrganizationReportUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmOrganizationReportUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 55)
        Me._frmOrganizationReportUnpinnedTabAreaLeft.Name = "_frmOrganizationReportUnpinnedTabAreaLeft"
        Me._frmOrganizationReportUnpinnedTabAreaLeft.Owner = Me.udmOrgReport
        Me._frmOrganizationReportUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 691)
        Me._frmOrganizationReportUnpinnedTabAreaLeft.TabIndex = 670
        '
        '_frmOrganizationReportUnpinnedTabAreaRight
        '
        Me._frmOrganizationReportUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._frmOrganizationReportUnpinnedTabAreaRight.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmOrganizationReportUnpinnedTabAreaRight.Location = New System.Drawing.Point(1028, 55)
        Me._frmOrganizationReportUnpinnedTabAreaRight.Name = "_frmOrganizationReportUnpinnedTabAreaRight"
        Me._frmOrganizationReportUnpinnedTabAreaRight.Owner = Me.udmOrgReport
        Me._frmOrganizationReportUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 691)
        Me._frmOrganizationReportUnpinnedTabAreaRight.TabIndex = 671
        '
        '_frmOrganizationReportUnpinnedTabAreaTop
        '
        Me._frmOrganizationReportUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._frmOrganizationReportUnpinnedTabAreaTop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmOrganizationReportUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 55)
        Me._frmOrganizationReportUnpinnedTabAreaTop.Name = "_frmOrganizationReportUnpinnedTabAreaTop"
        Me._frmOrganizationReportUnpinnedTabAreaTop.Owner = Me.udmOrgReport
        Me._frmOrganizationReportUnpinnedTabAreaTop.Size = New System.Drawing.Size(1028, 0)
        Me._frmOrganizationReportUnpinnedTabAreaTop.TabIndex = 672
        '
        '_frmOrganizationReportUnpinnedTabAreaBottom
        '
        Me._frmOrganizationReportUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._frmOrganizationReportUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmOrganizationReportUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 746)
        Me._frmOrganizationReportUnpinnedTabAreaBottom.Name = "_frmOrganizationReportUnpinnedTabAreaBottom"
        Me._frmOrganizationReportUnpinnedTabAreaBottom.Owner = Me.udmOrgReport
        Me._frmOrganizationReportUnpinnedTabAreaBottom.Size = New System.Drawing.Size(1028, 0)
        Me._frmOrganizationReportUnpinnedTabAreaBottom.TabIndex = 673
        '
        '_frmOrganizationReportAutoHideControl
        '
        Me._frmOrganizationReportAutoHideControl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmOrganizationReportAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._frmOrganizationReportAutoHideControl.Name = "_frmOrganizationReportAutoHideControl"
        Me._frmOrganizationReportAutoHideControl.Owner = Me.udmOrgReport
        Me._frmOrganizationReportAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._frmOrganizationReportAutoHideControl.TabIndex = 674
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
        Me.btnDates.Location = New System.Drawing.Point(390, 33)
        Me.btnDates.Name = "btnDates"
        Me.btnDates.Size = New System.Drawing.Size(30, 28)
        Me.btnDates.TabIndex = 685
        Me.btnDates.Text = "Q"
        Me.ttorgreport.SetToolTip(Me.btnDates, "Quick Link")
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
        'dtpFromDate
        '
        Me.dtpFromDate.Checked = False
        Me.dtpFromDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromDate.Location = New System.Drawing.Point(91, 35)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.ShowCheckBox = True
        Me.dtpFromDate.Size = New System.Drawing.Size(126, 23)
        Me.dtpFromDate.TabIndex = 682
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToDate.Location = New System.Drawing.Point(233, 39)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(23, 16)
        Me.lblToDate.TabIndex = 681
        Me.lblToDate.Text = "To"
        '
        'dtpToDate
        '
        Me.dtpToDate.Checked = False
        Me.dtpToDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToDate.Location = New System.Drawing.Point(258, 35)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.ShowCheckBox = True
        Me.dtpToDate.Size = New System.Drawing.Size(123, 23)
        Me.dtpToDate.TabIndex = 683
        '
        'btnShow
        '
        Me.btnShow.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnShow.FlatAppearance.BorderSize = 0
        Me.btnShow.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnShow.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnShow.ForeColor = System.Drawing.Color.White
        Me.btnShow.Location = New System.Drawing.Point(312, 172)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(107, 26)
        Me.btnShow.TabIndex = 684
        Me.btnShow.Text = "Filter"
        Me.btnShow.UseVisualStyleBackColor = False
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFromDate.Location = New System.Drawing.Point(16, 39)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(68, 16)
        Me.lblFromDate.TabIndex = 680
        Me.lblFromDate.Text = "From Date"
        '
        'Cmsquickdates
        '
        Me.Cmsquickdates.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmithisweek, Me.tsmiLastWeek, Me.tsmiThisMonth, Me.tsmiLastMonth, Me.tsmiThisYear, Me.tsmiLastYear, Me.tsmiAll})
        Me.Cmsquickdates.Name = "Cmsquickdates"
        Me.Cmsquickdates.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.Cmsquickdates.Size = New System.Drawing.Size(136, 158)
        '
        'tsmithisweek
        '
        Me.tsmithisweek.Name = "tsmithisweek"
        Me.tsmithisweek.Size = New System.Drawing.Size(135, 22)
        Me.tsmithisweek.Text = "This Week"
        '
        'tsmiLastWeek
        '
        Me.tsmiLastWeek.Name = "tsmiLastWeek"
        Me.tsmiLastWeek.Size = New System.Drawing.Size(135, 22)
        Me.tsmiLastWeek.Text = "Lask Week"
        '
        'tsmiThisMonth
        '
        Me.tsmiThisMonth.Name = "tsmiThisMonth"
        Me.tsmiThisMonth.Size = New System.Drawing.Size(135, 22)
        Me.tsmiThisMonth.Text = "This Month"
        '
        'tsmiLastMonth
        '
        Me.tsmiLastMonth.Name = "tsmiLastMonth"
        Me.tsmiLastMonth.Size = New System.Drawing.Size(135, 22)
        Me.tsmiLastMonth.Text = "Last Month"
        '
        'tsmiThisYear
        '
        Me.tsmiThisYear.Name = "tsmiThisYear"
        Me.tsmiThisYear.Size = New System.Drawing.Size(135, 22)
        Me.tsmiThisYear.Text = "This Year"
        '
        'tsmiLastYear
        '
        Me.tsmiLastYear.Name = "tsmiLastYear"
        Me.tsmiLastYear.Size = New System.Drawing.Size(135, 22)
        Me.tsmiLastYear.Text = "Last Year"
        '
        'tsmiAll
        '
        Me.tsmiAll.Name = "tsmiAll"
        Me.tsmiAll.Size = New System.Drawing.Size(135, 22)
        Me.tsmiAll.Text = "All"
        '
        'lblemp
        '
        Me.lblemp.AutoSize = True
        Me.lblemp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblemp.Location = New System.Drawing.Point(16, 129)
        Me.lblemp.Name = "lblemp"
        Me.lblemp.Size = New System.Drawing.Size(63, 16)
        Me.lblemp.TabIndex = 678
        Me.lblemp.Text = "Employee"
        '
        'cboEmployee
        '
        Me.cboEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmployee.FormattingEnabled = True
        Me.cboEmployee.Location = New System.Drawing.Point(91, 127)
        Me.cboEmployee.Name = "cboEmployee"
        Me.cboEmployee.Size = New System.Drawing.Size(328, 24)
        Me.cboEmployee.TabIndex = 679
        '
        'lblRptLoadmsg
        '
        Me.lblRptLoadmsg.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRptLoadmsg.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRptLoadmsg.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblRptLoadmsg.Location = New System.Drawing.Point(472, 16)
        Me.lblRptLoadmsg.Name = "lblRptLoadmsg"
        Me.lblRptLoadmsg.Size = New System.Drawing.Size(200, 22)
        Me.lblRptLoadmsg.TabIndex = 687
        Me.lblRptLoadmsg.Text = "  Loading ...... Please wait  "
        Me.lblRptLoadmsg.Visible = False
        '
        'uegbSearchBox
        '
        Me.uegbSearchBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Appearance16.BackColor = System.Drawing.Color.White
        Appearance16.BackColor2 = System.Drawing.Color.White
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance16.FontData.Name = "Tahoma"
        Appearance16.FontData.SizeInPoints = 12.0!
        Me.uegbSearchBox.Appearance = Appearance16
        Appearance17.BackColor = System.Drawing.Color.White
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance17.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance17.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.uegbSearchBox.ContentAreaAppearance = Appearance17
        Me.uegbSearchBox.Controls.Add(Me.UltraExpandableGroupBoxPanel1)
        Me.uegbSearchBox.ExpandedSize = New System.Drawing.Size(447, 246)
        Me.uegbSearchBox.ExpansionIndicator = Infragistics.Win.Misc.GroupBoxExpansionIndicator.Far
        Me.uegbSearchBox.ExpansionIndicatorCollapsed = My.Resources.Resources.Search_w_2022
        Me.uegbSearchBox.ExpansionIndicatorExpanded = My.Resources.Resources.Search_w_2022
        Me.uegbSearchBox.ForeColor = System.Drawing.Color.Black
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance18.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance18.ForeColor = System.Drawing.Color.Black
        Me.uegbSearchBox.HeaderAppearance = Appearance18
        Me.uegbSearchBox.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.TwoColor
        Me.uegbSearchBox.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance19.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance19.FontData.BoldAsString = "False"
        Appearance19.ForeColor = System.Drawing.Color.White
        Me.uegbSearchBox.HeaderCollapsedAppearance = Appearance19
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance20.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance20.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance20.FontData.BoldAsString = "False"
        Appearance20.ForeColor = System.Drawing.Color.White
        Me.uegbSearchBox.HeaderExpandedAppearance = Appearance20
        Appearance21.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.uegbSearchBox.HeaderHotTrackingAppearance = Appearance21
        Me.uegbSearchBox.Location = New System.Drawing.Point(335, 16)
        Me.uegbSearchBox.Name = "uegbSearchBox"
        Me.uegbSearchBox.Size = New System.Drawing.Size(447, 246)
        Me.uegbSearchBox.TabIndex = 699
        Me.uegbSearchBox.Text = "Custom Date Filter"
        Me.uegbSearchBox.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.uegbSearchBox.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.uegbSearchBox.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        Me.uegbSearchBox.Visible = False
        '
        'UltraExpandableGroupBoxPanel1
        '
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.cboProject)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblProject)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.cboTask)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblTask)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnSearchClose)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblCustomTitle)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.cboEmployee)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblemp)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.dtpFromDate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnShow)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnDates)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblFromDate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblToDate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.dtpToDate)
        Me.UltraExpandableGroupBoxPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraExpandableGroupBoxPanel1.Location = New System.Drawing.Point(3, 26)
        Me.UltraExpandableGroupBoxPanel1.Name = "UltraExpandableGroupBoxPanel1"
        Me.UltraExpandableGroupBoxPanel1.Size = New System.Drawing.Size(441, 217)
        Me.UltraExpandableGroupBoxPanel1.TabIndex = 0
        '
        'cboProject
        '
        Me.cboProject.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.Location = New System.Drawing.Point(91, 67)
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(328, 24)
        Me.cboProject.TabIndex = 689
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProject.Location = New System.Drawing.Point(16, 69)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(48, 16)
        Me.lblProject.TabIndex = 688
        Me.lblProject.Text = "Project"
        '
        'cboTask
        '
        Me.cboTask.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTask.FormattingEnabled = True
        Me.cboTask.Location = New System.Drawing.Point(91, 97)
        Me.cboTask.Name = "cboTask"
        Me.cboTask.Size = New System.Drawing.Size(328, 24)
        Me.cboTask.TabIndex = 687
        '
        'lblTask
        '
        Me.lblTask.AutoSize = True
        Me.lblTask.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTask.Location = New System.Drawing.Point(16, 99)
        Me.lblTask.Name = "lblTask"
        Me.lblTask.Size = New System.Drawing.Size(35, 16)
        Me.lblTask.TabIndex = 686
        Me.lblTask.Text = "Task"
        '
        'btnSearchClose
        '
        Me.btnSearchClose.BackColor = System.Drawing.Color.White
        Me.btnSearchClose.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnSearchClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnSearchClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchClose.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearchClose.ForeColor = System.Drawing.Color.Black
        Me.btnSearchClose.Location = New System.Drawing.Point(16, 173)
        Me.btnSearchClose.Name = "btnSearchClose"
        Me.btnSearchClose.Size = New System.Drawing.Size(79, 26)
        Me.btnSearchClose.TabIndex = 680
        Me.btnSearchClose.Text = "Close"
        Me.btnSearchClose.UseVisualStyleBackColor = False
        '
        'lblCustomTitle
        '
        Me.lblCustomTitle.AutoSize = True
        Me.lblCustomTitle.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblCustomTitle.Location = New System.Drawing.Point(16, 14)
        Me.lblCustomTitle.Name = "lblCustomTitle"
        Me.lblCustomTitle.Size = New System.Drawing.Size(39, 16)
        Me.lblCustomTitle.TabIndex = 0
        Me.lblCustomTitle.Text = "Title"
        '
        'ugbDetails
        '
        Me.ugbDetails.Anchor = (CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer))
        Appearance23.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ugbDetails.Appearance = Appearance23
        Me.ugbDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularDoubleSolid
        Me.ugbDetails.Controls.Add(Me.lblFilteredBy)
        Me.ugbDetails.Controls.Add(Me.PictureBox1)
        Me.ugbDetails.Controls.Add(Me.lblText)
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugbDetails.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOutsideBorder
        Me.ugbDetails.Location = New System.Drawing.Point(0, 52)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(1028, 58)
        Me.ugbDetails.TabIndex = 700
        '
        'lblFilteredBy
        '
        Me.lblFilteredBy.Anchor = (CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles))
        Me.lblFilteredBy.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.lblFilteredBy.Font = New System.Drawing.Font("Arial", 11.25!)
        Me.lblFilteredBy.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblFilteredBy.Location = New System.Drawing.Point(415, 21)
        Me.lblFilteredBy.Name = "lblFilteredBy"
        Me.lblFilteredBy.Size = New System.Drawing.Size(589, 18)
        Me.lblFilteredBy.TabIndex = 695
        Me.lblFilteredBy.Text = "Filtered By"
        Me.lblFilteredBy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.Reports2022
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(29, 14)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox1.TabIndex = 665
        Me.PictureBox1.TabStop = False
        '
        'frmOrganizationReport
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me._frmOrganizationReportAutoHideControl)
        Me.Controls.Add(Me.uegbSearchBox)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me.tvOrgReports)
        Me.Controls.Add(Me.lblRptLoadmsg)
        Me.Controls.Add(Me.grdReports)
        Me.Controls.Add(Me._frmOrganizationReportUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._frmOrganizationReportUnpinnedTabAreaTop)
        Me.Controls.Add(Me._frmOrganizationReportUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._frmOrganizationReportUnpinnedTabAreaRight)
        Me.Controls.Add(Me.tsOrgReport)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmOrganizationReport"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Organization Report"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tsOrgReport.ResumeLayout(False)
        Me.tsOrgReport.PerformLayout()
        Me.cmsDateFilter.ResumeLayout(False)
        CType(Me.grdReports, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udmOrgReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsQuickDateQ.ResumeLayout(False)
        Me.Cmsquickdates.ResumeLayout(False)
        CType(Me.uegbSearchBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uegbSearchBox.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.PerformLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
