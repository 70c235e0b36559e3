Partial Class frmPMReport
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPMReport))
        Me.tvMyReports = New System.Windows.Forms.TreeView
        Me.tsPMReport = New System.Windows.Forms.ToolStrip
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
        Me.udmPMReport = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._frmPMReportUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmPMReportUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmPMReportUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmPMReportUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmPMReportAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.btnDates = New System.Windows.Forms.Button
        Me.Cmsquickdates = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmithisweek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiLastWeek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiThisMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiLastMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiThisYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiLastYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAll = New System.Windows.Forms.ToolStripMenuItem
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker
        Me.lblToDate = New System.Windows.Forms.Label
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker
        Me.btnShow = New System.Windows.Forms.Button
        Me.lblFromDate = New System.Windows.Forms.Label
        Me.ttpmreport = New System.Windows.Forms.ToolTip(Me.components)
        Me.cboEmployee = New System.Windows.Forms.ComboBox
        Me.lblemp = New System.Windows.Forms.Label
        Me.lblRptLoadmsg = New System.Windows.Forms.Label
        Me.uegbSearchBox = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.cboProject = New System.Windows.Forms.ComboBox
        Me.lblProject = New System.Windows.Forms.Label
        Me.btnSearchClose = New System.Windows.Forms.Button
        Me.lblCustomTitle = New System.Windows.Forms.Label
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblFilteredBy = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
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
        Me.sfdExcelFile = New System.Windows.Forms.SaveFileDialog
        Me.tsPMReport.SuspendLayout()
        Me.cmsDateFilter.SuspendLayout()
        CType(Me.grdReports, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udmPMReport, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.Cmsquickdates.SuspendLayout()
        CType(Me.uegbSearchBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uegbSearchBox.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel1.SuspendLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsQuickDateQ.SuspendLayout()
        Me.SuspendLayout()
        '
        'tvMyReports
        '
        Me.tvMyReports.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tvMyReports.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tvMyReports.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvMyReports.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.tvMyReports.ForeColor = System.Drawing.Color.Black
        Me.tvMyReports.HideSelection = False
        Me.tvMyReports.LineColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tvMyReports.Location = New System.Drawing.Point(0, 118)
        Me.tvMyReports.Name = "tvMyReports"
        Me.tvMyReports.Size = New System.Drawing.Size(237, 616)
        Me.tvMyReports.TabIndex = 16
        '
        'tsPMReport
        '
        Me.tsPMReport.BackColor = System.Drawing.Color.White
        Me.tsPMReport.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsPMReport.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsPMReport.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsPMReport.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnClose, Me.tsbFilter, Me.tsmioptions, Me.tsbFieldChooser, Me.btnExportExcel, Me.tsptitle})
        Me.tsPMReport.Location = New System.Drawing.Point(0, 0)
        Me.tsPMReport.Name = "tsPMReport"
        Me.tsPMReport.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsPMReport.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsPMReport.Size = New System.Drawing.Size(1028, 54)
        Me.tsPMReport.TabIndex = 15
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
        Me.tsbFilter.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsbFilter.Name = "tsbFilter"
        Me.tsbFilter.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbFilter.ShowDropDownArrow = False
        Me.tsbFilter.Size = New System.Drawing.Size(84, 42)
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
        Me.tsmioptions.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsmioptions.Name = "tsmioptions"
        Me.tsmioptions.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsmioptions.Size = New System.Drawing.Size(109, 42)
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
        Me.tsbFieldChooser.Name = "tsbFieldChooser"
        Me.tsbFieldChooser.Size = New System.Drawing.Size(83, 41)
        Me.tsbFieldChooser.Text = "Field Chooser"
        Me.tsbFieldChooser.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbFieldChooser.Visible = False
        '
        'btnExportExcel
        '
        Me.btnExportExcel.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiOpen, Me.tsmiSaveAs})
        Me.btnExportExcel.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExportExcel.Image = My.Resources.Resources.Excel2022
        Me.btnExportExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExportExcel.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnExportExcel.Name = "btnExportExcel"
        Me.btnExportExcel.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnExportExcel.Size = New System.Drawing.Size(127, 42)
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
        Me.tsptitle.Size = New System.Drawing.Size(112, 42)
        Me.tsptitle.Text = "Reports (PM)"
        '
        'grdReports
        '
        Me.grdReports.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BackColor2 = System.Drawing.Color.White
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.Color.Gainsboro
        Me.grdReports.DisplayLayout.Appearance = Appearance2
        Me.grdReports.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance1.ForeColor = System.Drawing.Color.White
        Me.grdReports.DisplayLayout.CaptionAppearance = Appearance1
        Me.grdReports.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance3.BorderColor = System.Drawing.SystemColors.Window
        Me.grdReports.DisplayLayout.GroupByBox.Appearance = Appearance3
        Appearance7.ForeColor = System.Drawing.Color.Black
        Me.grdReports.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance7
        Me.grdReports.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.BackColor2 = System.Drawing.Color.Gray
        Appearance6.BackGradientStyle = CType(13, Infragistics.Win.GradientStyle)
        Appearance6.ForeColor = System.Drawing.Color.DimGray
        Me.grdReports.DisplayLayout.GroupByBox.PromptAppearance = Appearance6
        Me.grdReports.DisplayLayout.MaxColScrollRegions = 1
        Me.grdReports.DisplayLayout.MaxRowScrollRegions = 1
        Appearance4.BackColor = System.Drawing.SystemColors.Window
        Appearance4.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grdReports.DisplayLayout.Override.ActiveCellAppearance = Appearance4
        Appearance10.BackColor = System.Drawing.Color.LightGray
        Appearance10.ForeColor = System.Drawing.Color.Black
        Me.grdReports.DisplayLayout.Override.ActiveRowAppearance = Appearance10
        Me.grdReports.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.grdReports.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdReports.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdReports.DisplayLayout.Override.AllowRowSummaries = CType(2, Infragistics.Win.UltraWinGrid.AllowRowSummaries)
        Me.grdReports.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdReports.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
        Me.grdReports.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance11.BackColor = System.Drawing.Color.LightSteelBlue
        Appearance11.BackColor2 = System.Drawing.Color.White
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.ForwardDiagonal
        Me.grdReports.DisplayLayout.Override.CardAreaAppearance = Appearance11
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Appearance12.TextTrimming = CType(3, Infragistics.Win.TextTrimming)
        Me.grdReports.DisplayLayout.Override.CellAppearance = Appearance12
        Me.grdReports.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.RowSelect
        Me.grdReports.DisplayLayout.Override.CellPadding = 0
        Me.grdReports.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.BackColor2 = System.Drawing.Color.Gray
        Appearance13.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance13.BackGradientStyle = CType(13, Infragistics.Win.GradientStyle)
        Appearance13.BorderColor = System.Drawing.SystemColors.Window
        Me.grdReports.DisplayLayout.Override.GroupByRowAppearance = Appearance13
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(117, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(117, Byte), Integer))
        Appearance14.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance14.FontData.SizeInPoints = 9.0!
        Appearance14.ForeColor = System.Drawing.Color.White
        Appearance14.TextHAlignAsString = "Left"
        Me.grdReports.DisplayLayout.Override.HeaderAppearance = Appearance14
        Me.grdReports.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grdReports.DisplayLayout.Override.HeaderStyle = CType(2, Infragistics.Win.HeaderStyle)
        Appearance15.BackColor = System.Drawing.Color.White
        Appearance15.BorderColor = System.Drawing.Color.Silver
        Me.grdReports.DisplayLayout.Override.RowAppearance = Appearance15
        Appearance16.BackColor = System.Drawing.Color.Silver
        Appearance16.BackColor2 = System.Drawing.Color.White
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grdReports.DisplayLayout.Override.RowSelectorAppearance = Appearance16
        Me.grdReports.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance8.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grdReports.DisplayLayout.Override.TemplateAddRowAppearance = Appearance8
        Me.grdReports.DisplayLayout.ScrollBounds = CType(0, Infragistics.Win.UltraWinGrid.ScrollBounds)
        Me.grdReports.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdReports.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdReports.Location = New System.Drawing.Point(253, 118)
        Me.grdReports.Name = "grdReports"
        Me.grdReports.Size = New System.Drawing.Size(763, 616)
        Me.grdReports.TabIndex = 23
        '
        'lblText
        '
        Me.lblText.AutoSize = True
        Me.lblText.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblText.Location = New System.Drawing.Point(65, 22)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(57, 18)
        Me.lblText.TabIndex = 663
        Me.lblText.Text = "name"
        Me.lblText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'udmPMReport
        '
        Me.udmPMReport.AnimationSpeed = CType(8, Infragistics.Win.UltraWinDock.AnimationSpeed)
        Me.udmPMReport.AutoHideDelay = 100
        Me.udmPMReport.BorderStyleSplitterBars = Infragistics.Win.UIElementBorderStyle.None
        Me.udmPMReport.CaptionButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.udmPMReport.CaptionStyle = CType(6, Infragistics.Win.UltraWinDock.CaptionStyle)
        Me.udmPMReport.HostControl = Me
        Me.udmPMReport.ShowCloseButton = False
        Me.udmPMReport.ShowDisabledButtons = False
        Me.udmPMReport.ShowMenuButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.udmPMReport.ShowPinButton = False
        Appearance5.BackColor = System.Drawing.Color.LightGray
        Me.udmPMReport.SplitterBarAppearance = Appearance5
        Me.udmPMReport.SplitterBarWidth = 2
        Appearance17.BackColor = System.Drawing.Color.Silver
        Me.udmPMReport.UnpinnedTabAreaAppearance = Appearance17
        Me.udmPMReport.UnpinnedTabStyle = CType(9, Infragistics.Win.UltraWinTabs.TabStyle)
        '
        '_frmPMReportUnpinnedTabAreaLeft
        '
        Me._frmPMReportUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._frmPMReportUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmPMReportUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 54)
        Me._frmPMReportUnpinnedTabAreaLeft.Name = "_frmPMReportUnpinnedTabAreaLeft"
        Me._frmPMReportUnpinnedTabAreaLeft.Owner = Me.udmPMReport
        Me._frmPMReportUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 692)
        Me._frmPMReportUnpinnedTabAreaLeft.TabIndex = 669
        '
        '_frmPMReportUnpinnedTabAreaRight
        '
        Me._frmPMReportUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._frmPMReportUnpinnedTabAreaRight.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmPMReportUnpinnedTabAreaRight.Location = New System.Drawing.Point(1028, 54)
        Me._frmPMReportUnpinnedTabAreaRight.Name = "_frmPMReportUnpinnedTabAreaRight"
        Me._frmPMReportUnpinnedTabAreaRight.Owner = Me.udmPMReport
        Me._frmPMReportUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 692)
        Me._frmPMReportUnpinnedTabAreaRight.TabIndex = 670
        '
        '_frmPMReportUnpinnedTabAreaTop
        '
        Me._frmPMReportUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._frmPMReportUnpinnedTabAreaTop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmPMReportUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 54)
        Me._frmPMReportUnpinnedTabAreaTop.Name = "_frmPMReportUnpinnedTabAreaTop"
        Me._frmPMReportUnpinnedTabAreaTop.Owner = Me.udmPMReport
        Me._frmPMReportUnpinnedTabAreaTop.Size = New System.Drawing.Size(1028, 0)
        Me._frmPMReportUnpinnedTabAreaTop.TabIndex = 671
        '
        '_frmPMReportUnpinnedTabAreaBottom
        '
        Me._frmPMReportUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._frmPMReportUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmPMReportUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 746)
        Me._frmPMReportUnpinnedTabAreaBottom.Name = "_frmPMReportUnpinnedTabAreaBottom"
        Me._frmPMReportUnpinnedTabAreaBottom.Owner = Me.udmPMReport
        Me._frmPMReportUnpinnedTabAreaBottom.Size = New System.Drawing.Size(1028, 0)
        Me._frmPMReportUnpinnedTabAreaBottom.TabIndex = 672
        '
        '_frmPMReportAutoHideControl
        '
        Me._frmPMReportAutoHideControl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmPMReportAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._frmPMReportAutoHideControl.Name = "_frmPMReportAutoHideControl"
        Me._frmPMReportAutoHideControl.Owner = Me.udmPMReport
        Me._frmPMReportAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._frmPMReportAutoHideControl.TabIndex = 673
        '
        'btnDates
        '
        Me.btnDates.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnDates.ContextMenuStrip = Me.Cmsquickdates
        Me.btnDates.FlatAppearance.BorderSize = 0
        Me.btnDates.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnDates.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDates.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.btnDates.ForeColor = System.Drawing.Color.Black
        Me.btnDates.Location = New System.Drawing.Point(393, 83)
        Me.btnDates.Name = "btnDates"
        Me.btnDates.Size = New System.Drawing.Size(28, 26)
        Me.btnDates.TabIndex = 685
        Me.btnDates.Text = "Q"
        Me.ttpmreport.SetToolTip(Me.btnDates, "Quick Link")
        Me.btnDates.UseVisualStyleBackColor = False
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
        'dtpFromDate
        '
        Me.dtpFromDate.Checked = False
        Me.dtpFromDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromDate.Location = New System.Drawing.Point(96, 82)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.ShowCheckBox = True
        Me.dtpFromDate.Size = New System.Drawing.Size(124, 23)
        Me.dtpFromDate.TabIndex = 682
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToDate.Location = New System.Drawing.Point(230, 86)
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
        Me.dtpToDate.Location = New System.Drawing.Point(255, 82)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.ShowCheckBox = True
        Me.dtpToDate.Size = New System.Drawing.Size(123, 23)
        Me.dtpToDate.TabIndex = 683
        '
        'btnShow
        '
        Me.btnShow.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnShow.FlatAppearance.BorderSize = 0
        Me.btnShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShow.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnShow.ForeColor = System.Drawing.Color.White
        Me.btnShow.Location = New System.Drawing.Point(308, 134)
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
        Me.lblFromDate.Location = New System.Drawing.Point(22, 85)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(68, 16)
        Me.lblFromDate.TabIndex = 680
        Me.lblFromDate.Text = "From Date"
        '
        'cboEmployee
        '
        Me.cboEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmployee.FormattingEnabled = True
        Me.cboEmployee.Location = New System.Drawing.Point(181, 8)
        Me.cboEmployee.Name = "cboEmployee"
        Me.cboEmployee.Size = New System.Drawing.Size(325, 24)
        Me.cboEmployee.TabIndex = 679
        Me.cboEmployee.Visible = False
        '
        'lblemp
        '
        Me.lblemp.AutoSize = True
        Me.lblemp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblemp.Location = New System.Drawing.Point(107, 12)
        Me.lblemp.Name = "lblemp"
        Me.lblemp.Size = New System.Drawing.Size(63, 16)
        Me.lblemp.TabIndex = 678
        Me.lblemp.Text = "Employee"
        Me.lblemp.Visible = False
        '
        'lblRptLoadmsg
        '
        Me.lblRptLoadmsg.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRptLoadmsg.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRptLoadmsg.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblRptLoadmsg.Location = New System.Drawing.Point(417, 18)
        Me.lblRptLoadmsg.Name = "lblRptLoadmsg"
        Me.lblRptLoadmsg.Size = New System.Drawing.Size(200, 22)
        Me.lblRptLoadmsg.TabIndex = 686
        Me.lblRptLoadmsg.Text = "  Loading ...... Please wait  "
        Me.lblRptLoadmsg.Visible = False
        '
        'uegbSearchBox
        '
        Me.uegbSearchBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.BackColor2 = System.Drawing.Color.White
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance9.FontData.Name = "Tahoma"
        Appearance9.FontData.SizeInPoints = 12.0!
        Me.uegbSearchBox.Appearance = Appearance9
        Appearance23.BackColor = System.Drawing.Color.White
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance23.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance23.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.uegbSearchBox.ContentAreaAppearance = Appearance23
        Me.uegbSearchBox.Controls.Add(Me.UltraExpandableGroupBoxPanel1)
        Me.uegbSearchBox.ExpandedSize = New System.Drawing.Size(447, 211)
        Me.uegbSearchBox.ExpansionIndicator = CType(3, Infragistics.Win.Misc.GroupBoxExpansionIndicator)
        Me.uegbSearchBox.ExpansionIndicatorCollapsed = My.Resources.Resources.Search_w_2022
        Me.uegbSearchBox.ExpansionIndicatorExpanded = My.Resources.Resources.Search_w_2022
        Me.uegbSearchBox.ForeColor = System.Drawing.Color.Black
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance18.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance18.ForeColor = System.Drawing.Color.Black
        Me.uegbSearchBox.HeaderAppearance = Appearance18
        Me.uegbSearchBox.HeaderBorderStyle = CType(15, Infragistics.Win.UIElementBorderStyle)
        Me.uegbSearchBox.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance20.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance20.FontData.BoldAsString = "False"
        Appearance20.ForeColor = System.Drawing.Color.White
        Me.uegbSearchBox.HeaderCollapsedAppearance = Appearance20
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance19.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance19.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance19.FontData.BoldAsString = "False"
        Appearance19.ForeColor = System.Drawing.Color.White
        Me.uegbSearchBox.HeaderExpandedAppearance = Appearance19
        Appearance22.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.uegbSearchBox.HeaderHotTrackingAppearance = Appearance22
        Me.uegbSearchBox.Location = New System.Drawing.Point(435, 12)
        Me.uegbSearchBox.Name = "uegbSearchBox"
        Me.uegbSearchBox.Size = New System.Drawing.Size(447, 211)
        Me.uegbSearchBox.TabIndex = 697
        Me.uegbSearchBox.Text = "Custom Date Filter"
        Me.uegbSearchBox.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.uegbSearchBox.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.uegbSearchBox.ViewStyle = CType(3, Infragistics.Win.Misc.GroupBoxViewStyle)
        Me.uegbSearchBox.Visible = False
        '
        'UltraExpandableGroupBoxPanel1
        '
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.cboProject)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblProject)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnSearchClose)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblCustomTitle)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblemp)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.cboEmployee)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblFromDate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.dtpFromDate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnShow)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnDates)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.dtpToDate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblToDate)
        Me.UltraExpandableGroupBoxPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraExpandableGroupBoxPanel1.Location = New System.Drawing.Point(3, 26)
        Me.UltraExpandableGroupBoxPanel1.Name = "UltraExpandableGroupBoxPanel1"
        Me.UltraExpandableGroupBoxPanel1.Size = New System.Drawing.Size(441, 182)
        Me.UltraExpandableGroupBoxPanel1.TabIndex = 0
        '
        'cboProject
        '
        Me.cboProject.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.Location = New System.Drawing.Point(95, 46)
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(328, 24)
        Me.cboProject.TabIndex = 691
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProject.Location = New System.Drawing.Point(20, 48)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(48, 16)
        Me.lblProject.TabIndex = 690
        Me.lblProject.Text = "Project"
        '
        'btnSearchClose
        '
        Me.btnSearchClose.BackColor = System.Drawing.Color.White
        Me.btnSearchClose.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnSearchClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnSearchClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchClose.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearchClose.ForeColor = System.Drawing.Color.Black
        Me.btnSearchClose.Location = New System.Drawing.Point(25, 134)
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
        Me.lblCustomTitle.Location = New System.Drawing.Point(22, 16)
        Me.lblCustomTitle.Name = "lblCustomTitle"
        Me.lblCustomTitle.Size = New System.Drawing.Size(39, 16)
        Me.lblCustomTitle.TabIndex = 0
        Me.lblCustomTitle.Text = "Title"
        '
        'ugbDetails
        '
        Me.ugbDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer))
        Appearance28.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ugbDetails.Appearance = Appearance28
        Me.ugbDetails.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.ugbDetails.Controls.Add(Me.lblFilteredBy)
        Me.ugbDetails.Controls.Add(Me.PictureBox1)
        Me.ugbDetails.Controls.Add(Me.lblText)
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.ugbDetails.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.ugbDetails.Location = New System.Drawing.Point(0, 52)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(1034, 58)
        Me.ugbDetails.TabIndex = 698
        '
        'lblFilteredBy
        '
        Me.lblFilteredBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFilteredBy.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.lblFilteredBy.Font = New System.Drawing.Font("Arial", 11.25!)
        Me.lblFilteredBy.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblFilteredBy.Location = New System.Drawing.Point(466, 21)
        Me.lblFilteredBy.Name = "lblFilteredBy"
        Me.lblFilteredBy.Size = New System.Drawing.Size(550, 17)
        Me.lblFilteredBy.TabIndex = 695
        Me.lblFilteredBy.Text = "Filtered By"
        Me.lblFilteredBy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Resources.Reports2022
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(29, 16)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox1.TabIndex = 665
        Me.PictureBox1.TabStop = False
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
        'frmPMReport
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me._frmPMReportAutoHideControl)
        Me.Controls.Add(Me.uegbSearchBox)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me.lblRptLoadmsg)
        Me.Controls.Add(Me.tvMyReports)
        Me.Controls.Add(Me.grdReports)
        Me.Controls.Add(Me._frmPMReportUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._frmPMReportUnpinnedTabAreaTop)
        Me.Controls.Add(Me._frmPMReportUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._frmPMReportUnpinnedTabAreaRight)
        Me.Controls.Add(Me.tsPMReport)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPMReport"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Project Manager Report"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tsPMReport.ResumeLayout(False)
        Me.tsPMReport.PerformLayout()
        Me.cmsDateFilter.ResumeLayout(False)
        CType(Me.grdReports, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udmPMReport, System.ComponentModel.ISupportInitialize).EndInit()
        Me.Cmsquickdates.ResumeLayout(False)
        CType(Me.uegbSearchBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uegbSearchBox.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.PerformLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsQuickDateQ.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
