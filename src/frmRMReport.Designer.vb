Partial Class frmRMReport
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance51 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance61 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance71 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance81 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim exploreBarGroupItemAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRMReport))
        Me.tvRMReports = New System.Windows.Forms.TreeView
        Me.tsRMReport = New System.Windows.Forms.ToolStrip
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
        Me.ToolStripDropDownButton1 = New System.Windows.Forms.ToolStripDropDownButton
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
        Me.udmRMReport = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._frmRMReportUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmRMReportUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmRMReportUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmRMReportUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmRMReportAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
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
        Me.btnShow = New System.Windows.Forms.Button
        Me.Cmsquickdates = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmithisweek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiLastWeek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiThisMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiLastMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiThisYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiLastYear = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAll = New System.Windows.Forms.ToolStripMenuItem
        Me.dtpfromdate = New System.Windows.Forms.DateTimePicker
        Me.lbltodate = New System.Windows.Forms.Label
        Me.dtptodate = New System.Windows.Forms.DateTimePicker
        Me.lblformdate = New System.Windows.Forms.Label
        Me.ttrmreport = New System.Windows.Forms.ToolTip(Me.components)
        Me.lblemp = New System.Windows.Forms.Label
        Me.cboEmployee = New System.Windows.Forms.ComboBox
        Me.lblRptLoadmsg = New System.Windows.Forms.Label
        Me.uegbSearchBox = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.btnSearchClose = New System.Windows.Forms.Button
        Me.lblCustomTitle = New System.Windows.Forms.Label
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblFilteredBy = New System.Windows.Forms.Label
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.sfdExcelFile = New System.Windows.Forms.SaveFileDialog
        Me.tsRMReport.SuspendLayout()
        Me.cmsDateFilter.SuspendLayout()
        CType(Me.grdReports, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udmRMReport, System.ComponentModel.ISupportInitialize).BeginInit()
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
        'tvRMReports
        '
        Me.tvRMReports.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tvRMReports.BackColor = System.Drawing.Color.WhiteSmoke
        Me.tvRMReports.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvRMReports.Font = New System.Drawing.Font("Arial", 9.75!)
        Me.tvRMReports.ForeColor = System.Drawing.Color.Black
        Me.tvRMReports.HideSelection = False
        Me.tvRMReports.LineColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tvRMReports.Location = New System.Drawing.Point(0, 118)
        Me.tvRMReports.Name = "tvRMReports"
        Me.tvRMReports.Size = New System.Drawing.Size(237, 616)
        Me.tvRMReports.TabIndex = 17
        '
        'tsRMReport
        '
        Me.tsRMReport.BackColor = System.Drawing.Color.White
        Me.tsRMReport.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsRMReport.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsRMReport.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsRMReport.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsRMReport.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnClose, Me.tsbFilter, Me.ToolStripDropDownButton1, Me.tsbFieldChooser, Me.btnExportExcel, Me.tsptitle})
        Me.tsRMReport.Location = New System.Drawing.Point(0, 0)
        Me.tsRMReport.Name = "tsRMReport"
        Me.tsRMReport.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsRMReport.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsRMReport.Size = New System.Drawing.Size(1028, 54)
        Me.tsRMReport.TabIndex = 16
        Me.tsRMReport.Text = "ToolStrip"
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 40)
        Me.btnClose.Text = "r"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.ToolTipText = "Close"
        '
        'tsbFilter
        '
        Me.tsbFilter.DropDown = Me.cmsDateFilter
        Me.tsbFilter.ForeColor = System.Drawing.Color.Black
        Me.tsbFilter.Image = My.Resources.Calendar2022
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
        'ToolStripDropDownButton1
        '
        Me.ToolStripDropDownButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSRFilter, Me.tsmiSRGroup, Me.tsmiSRAggregate})
        Me.ToolStripDropDownButton1.Image = My.Resources.SmartReport2022
        Me.ToolStripDropDownButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripDropDownButton1.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.ToolStripDropDownButton1.Name = "ToolStripDropDownButton1"
        Me.ToolStripDropDownButton1.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.ToolStripDropDownButton1.Size = New System.Drawing.Size(113, 40)
        Me.ToolStripDropDownButton1.Text = "Smart Report"
        Me.ToolStripDropDownButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripDropDownButton1.ToolTipText = "Smart Report (Ctrl S)"
        '
        'tsmiSRFilter
        '
        Me.tsmiSRFilter.BackColor = System.Drawing.Color.White
        Me.tsmiSRFilter.Name = "tsmiSRFilter"
        Me.tsmiSRFilter.Size = New System.Drawing.Size(132, 22)
        Me.tsmiSRFilter.Text = "Filter"
        '
        'tsmiSRGroup
        '
        Me.tsmiSRGroup.BackColor = System.Drawing.Color.White
        Me.tsmiSRGroup.Name = "tsmiSRGroup"
        Me.tsmiSRGroup.Size = New System.Drawing.Size(132, 22)
        Me.tsmiSRGroup.Text = "Group"
        '
        'tsmiSRAggregate
        '
        Me.tsmiSRAggregate.BackColor = System.Drawing.Color.White
        Me.tsmiSRAggregate.Name = "tsmiSRAggregate"
        Me.tsmiSRAggregate.Size = New System.Drawing.Size(132, 22)
        Me.tsmiSRAggregate.Text = "Aggregate"
        '
        'tsbFieldChooser
        '
        Me.tsbFieldChooser.Image = My.Resources.FieldChooser2022
        Me.tsbFieldChooser.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFieldChooser.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.tsbFieldChooser.Name = "tsbFieldChooser"
        Me.tsbFieldChooser.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbFieldChooser.Size = New System.Drawing.Size(103, 40)
        Me.tsbFieldChooser.Text = "Field Chooser"
        Me.tsbFieldChooser.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbFieldChooser.Visible = False
        '
        'btnExportExcel
        '
        Me.btnExportExcel.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiOpen, Me.tsmiSaveAs})
        Me.btnExportExcel.Image = My.Resources.Excel2022
        Me.btnExportExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExportExcel.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnExportExcel.Name = "btnExportExcel"
        Me.btnExportExcel.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnExportExcel.Size = New System.Drawing.Size(127, 40)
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
        Me.tsptitle.Size = New System.Drawing.Size(142, 42)
        Me.tsptitle.Text = "RM Smart Report"
        '
        'grdReports
        '
        Me.grdReports.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.BackColor2 = System.Drawing.Color.White
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance5.BorderColor = System.Drawing.Color.Gainsboro
        Me.grdReports.DisplayLayout.Appearance = Appearance5
        Me.grdReports.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance51.ForeColor = System.Drawing.Color.White
        Me.grdReports.DisplayLayout.CaptionAppearance = Appearance51
        Me.grdReports.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance61.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance61.BorderColor = System.Drawing.SystemColors.Window
        Me.grdReports.DisplayLayout.GroupByBox.Appearance = Appearance61
        Appearance71.ForeColor = System.Drawing.Color.Black
        Me.grdReports.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance71
        Me.grdReports.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance81.BackColor = System.Drawing.Color.White
        Appearance81.BackColor2 = System.Drawing.Color.Gray
        Appearance81.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Appearance81.ForeColor = System.Drawing.Color.DimGray
        Me.grdReports.DisplayLayout.GroupByBox.PromptAppearance = Appearance81
        Me.grdReports.DisplayLayout.MaxColScrollRegions = 1
        Me.grdReports.DisplayLayout.MaxRowScrollRegions = 1
        Appearance11.BackColor = System.Drawing.SystemColors.Window
        Appearance11.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grdReports.DisplayLayout.Override.ActiveCellAppearance = Appearance11
        Appearance2.BackColor = System.Drawing.Color.LightGray
        Appearance2.ForeColor = System.Drawing.Color.Black
        Me.grdReports.DisplayLayout.Override.ActiveRowAppearance = Appearance2
        Me.grdReports.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.grdReports.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdReports.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdReports.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        Me.grdReports.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdReports.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grdReports.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance3.BackColor = System.Drawing.SystemColors.Window
        Me.grdReports.DisplayLayout.Override.CardAreaAppearance = Appearance3
        Appearance4.BorderColor = System.Drawing.Color.Silver
        Appearance4.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grdReports.DisplayLayout.Override.CellAppearance = Appearance4
        Me.grdReports.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grdReports.DisplayLayout.Override.CellPadding = 0
        Me.grdReports.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.BackColor2 = System.Drawing.Color.Gray
        Appearance8.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.grdReports.DisplayLayout.Override.GroupByRowAppearance = Appearance8
        Appearance91.BackColor = System.Drawing.Color.FromArgb(CType(CType(117, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(117, Byte), Integer))
        Appearance91.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance91.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance91.FontData.SizeInPoints = 9.0!
        Appearance91.ForeColor = System.Drawing.Color.White
        Appearance91.TextHAlignAsString = "Left"
        Me.grdReports.DisplayLayout.Override.HeaderAppearance = Appearance91
        Me.grdReports.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grdReports.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance10.BackColor = System.Drawing.Color.White
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.grdReports.DisplayLayout.Override.RowAppearance = Appearance10
        Appearance28.BackColor = System.Drawing.Color.Silver
        Appearance28.BackColor2 = System.Drawing.Color.White
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grdReports.DisplayLayout.Override.RowSelectorAppearance = Appearance28
        Me.grdReports.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance29.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grdReports.DisplayLayout.Override.TemplateAddRowAppearance = Appearance29
        Me.grdReports.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdReports.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdReports.Location = New System.Drawing.Point(253, 118)
        Me.grdReports.Name = "grdReports"
        Me.grdReports.Size = New System.Drawing.Size(769, 616)
        Me.grdReports.TabIndex = 36
        Me.grdReports.Text = "UltraGrid1"
        '
        'lblText
        '
        Me.lblText.AutoSize = True
        Me.lblText.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblText.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblText.Location = New System.Drawing.Point(73, 21)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(59, 18)
        Me.lblText.TabIndex = 663
        Me.lblText.Text = "Name"
        Me.lblText.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'udmRMReport
        '
        Me.udmRMReport.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.UltraFast
        Me.udmRMReport.AutoHideDelay = 100
        Me.udmRMReport.BorderStyleSplitterBars = Infragistics.Win.UIElementBorderStyle.None
        Me.udmRMReport.CaptionButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.udmRMReport.CaptionStyle = Infragistics.Win.UltraWinDock.CaptionStyle.Office2003
        Me.udmRMReport.HostControl = Me
        Me.udmRMReport.ShowCloseButton = False
        Me.udmRMReport.ShowDisabledButtons = False
        Me.udmRMReport.ShowMenuButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.udmRMReport.ShowPinButton = False
        Appearance30.BackColor = System.Drawing.Color.LightGray
        Me.udmRMReport.SplitterBarAppearance = Appearance30
        Me.udmRMReport.SplitterBarWidth = 2
        Appearance31.BackColor = System.Drawing.Color.Silver
        Me.udmRMReport.UnpinnedTabAreaAppearance = Appearance31
        Me.udmRMReport.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.Office2007Ribbon
        '
        '_frmRMReportUnpinnedTabAreaLeft
        '
        Me._frmRMReportUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._frmRMReportUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmRMReportUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 54)
        Me._frmRMReportUnpinnedTabAreaLeft.Name = "_frmRMReportUnpinnedTabAreaLeft"
        Me._frmRMReportUnpinnedTabAreaLeft.Owner = Me.udmRMReport
        Me._frmRMReportUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 692)
        Me._frmRMReportUnpinnedTabAreaLeft.TabIndex = 670
        '
        '_frmRMReportUnpinnedTabAreaRight
        '
        Me._frmRMReportUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._frmRMReportUnpinnedTabAreaRight.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmRMReportUnpinnedTabAreaRight.Location = New System.Drawing.Point(1028, 54)
        Me._frmRMReportUnpinnedTabAreaRight.Name = "_frmRMReportUnpinnedTabAreaRight"
        Me._frmRMReportUnpinnedTabAreaRight.Owner = Me.udmRMReport
        Me._frmRMReportUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 692)
        Me._frmRMReportUnpinnedTabAreaRight.TabIndex = 671
        '
        '_frmRMReportUnpinnedTabAreaTop
        '
        Me._frmRMReportUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._frmRMReportUnpinnedTabAreaTop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmRMReportUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 54)
        Me._frmRMReportUnpinnedTabAreaTop.Name = "_frmRMReportUnpinnedTabAreaTop"
        Me._frmRMReportUnpinnedTabAreaTop.Owner = Me.udmRMReport
        Me._frmRMReportUnpinnedTabAreaTop.Size = New System.Drawing.Size(1028, 0)
        Me._frmRMReportUnpinnedTabAreaTop.TabIndex = 672
        '
        '_frmRMReportUnpinnedTabAreaBottom
        '
        Me._frmRMReportUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._frmRMReportUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmRMReportUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 746)
        Me._frmRMReportUnpinnedTabAreaBottom.Name = "_frmRMReportUnpinnedTabAreaBottom"
        Me._frmRMReportUnpinnedTabAreaBottom.Owner = Me.udmRMReport
        Me._frmRMReportUnpinnedTabAreaBottom.Size = New System.Drawing.Size(1028, 0)
        Me._frmRMReportUnpinnedTabAreaBottom.TabIndex = 673
        '
        '_frmRMReportAutoHideControl
        '
        Me._frmRMReportAutoHideControl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmRMReportAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._frmRMReportAutoHideControl.Name = "_frmRMReportAutoHideControl"
        Me._frmRMReportAutoHideControl.Owner = Me.udmRMReport
        Me._frmRMReportAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._frmRMReportAutoHideControl.TabIndex = 674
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
        Me.btnDates.Location = New System.Drawing.Point(381, 74)
        Me.btnDates.Name = "btnDates"
        Me.btnDates.Size = New System.Drawing.Size(28, 26)
        Me.btnDates.TabIndex = 691
        Me.btnDates.Text = "Q"
        Me.ttrmreport.SetToolTip(Me.btnDates, "Quick Link")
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
        'btnShow
        '
        Me.btnShow.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnShow.FlatAppearance.BorderSize = 0
        Me.btnShow.FlatStyle = System.Windows.Forms.FlatStyle.Popup
        Me.btnShow.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnShow.ForeColor = System.Drawing.Color.White
        Me.btnShow.Location = New System.Drawing.Point(305, 144)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(107, 26)
        Me.btnShow.TabIndex = 690
        Me.btnShow.Text = "Filter"
        Me.btnShow.UseVisualStyleBackColor = False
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
        'dtpfromdate
        '
        Me.dtpfromdate.Checked = False
        Me.dtpfromdate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpfromdate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpfromdate.Location = New System.Drawing.Point(95, 76)
        Me.dtpfromdate.Name = "dtpfromdate"
        Me.dtpfromdate.ShowCheckBox = True
        Me.dtpfromdate.Size = New System.Drawing.Size(131, 23)
        Me.dtpfromdate.TabIndex = 694
        '
        'lbltodate
        '
        Me.lbltodate.AutoSize = True
        Me.lbltodate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltodate.Location = New System.Drawing.Point(232, 79)
        Me.lbltodate.Name = "lbltodate"
        Me.lbltodate.Size = New System.Drawing.Size(23, 16)
        Me.lbltodate.TabIndex = 693
        Me.lbltodate.Text = "To"
        '
        'dtptodate
        '
        Me.dtptodate.Checked = False
        Me.dtptodate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtptodate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtptodate.Location = New System.Drawing.Point(261, 76)
        Me.dtptodate.Name = "dtptodate"
        Me.dtptodate.ShowCheckBox = True
        Me.dtptodate.Size = New System.Drawing.Size(113, 23)
        Me.dtptodate.TabIndex = 695
        '
        'lblformdate
        '
        Me.lblformdate.AutoSize = True
        Me.lblformdate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblformdate.Location = New System.Drawing.Point(16, 79)
        Me.lblformdate.Name = "lblformdate"
        Me.lblformdate.Size = New System.Drawing.Size(68, 16)
        Me.lblformdate.TabIndex = 692
        Me.lblformdate.Text = "From Date"
        '
        'lblemp
        '
        Me.lblemp.AutoSize = True
        Me.lblemp.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblemp.Location = New System.Drawing.Point(16, 41)
        Me.lblemp.Name = "lblemp"
        Me.lblemp.Size = New System.Drawing.Size(63, 16)
        Me.lblemp.TabIndex = 690
        Me.lblemp.Text = "Employee"
        '
        'cboEmployee
        '
        Me.cboEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboEmployee.FormattingEnabled = True
        Me.cboEmployee.Location = New System.Drawing.Point(87, 39)
        Me.cboEmployee.Name = "cboEmployee"
        Me.cboEmployee.Size = New System.Drawing.Size(325, 24)
        Me.cboEmployee.TabIndex = 691
        '
        'lblRptLoadmsg
        '
        Me.lblRptLoadmsg.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRptLoadmsg.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRptLoadmsg.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblRptLoadmsg.Location = New System.Drawing.Point(417, 14)
        Me.lblRptLoadmsg.Name = "lblRptLoadmsg"
        Me.lblRptLoadmsg.Size = New System.Drawing.Size(200, 22)
        Me.lblRptLoadmsg.TabIndex = 696
        Me.lblRptLoadmsg.Text = "  Loading ...... Please wait  "
        Me.lblRptLoadmsg.Visible = False
        '
        'uegbSearchBox
        '
        Me.uegbSearchBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.FontData.SizeInPoints = 12.0!
        Me.uegbSearchBox.Appearance = Appearance1
        exploreBarGroupItemAppearance1.BackColor = System.Drawing.Color.White
        exploreBarGroupItemAppearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        exploreBarGroupItemAppearance1.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        exploreBarGroupItemAppearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.uegbSearchBox.ContentAreaAppearance = exploreBarGroupItemAppearance1
        Me.uegbSearchBox.Controls.Add(Me.UltraExpandableGroupBoxPanel1)
        Me.uegbSearchBox.ExpandedSize = New System.Drawing.Size(447, 227)
        Me.uegbSearchBox.ExpansionIndicator = Infragistics.Win.Misc.GroupBoxExpansionIndicator.Left
        Me.uegbSearchBox.ExpansionIndicatorCollapsed = My.Resources.Search_w_2022
        Me.uegbSearchBox.ExpansionIndicatorExpanded = My.Resources.Search_w_2022
        Me.uegbSearchBox.ForeColor = System.Drawing.Color.Black
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance32.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance32.ForeColor = System.Drawing.Color.Black
        Me.uegbSearchBox.HeaderAppearance = Appearance32
        Me.uegbSearchBox.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded5Top
        Me.uegbSearchBox.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.Toggle
        Appearance41.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance41.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance41.FontData.BoldAsString = "False"
        Appearance41.ForeColor = System.Drawing.Color.White
        Me.uegbSearchBox.HeaderCollapsedAppearance = Appearance41
        Appearance42.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance42.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance42.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance42.FontData.BoldAsString = "False"
        Appearance42.ForeColor = System.Drawing.Color.White
        Me.uegbSearchBox.HeaderExpandedAppearance = Appearance42
        Appearance43.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.uegbSearchBox.HeaderHotTrackingAppearance = Appearance43
        Me.uegbSearchBox.Location = New System.Drawing.Point(462, 12)
        Me.uegbSearchBox.Name = "uegbSearchBox"
        Me.uegbSearchBox.Size = New System.Drawing.Size(447, 227)
        Me.uegbSearchBox.TabIndex = 698
        Me.uegbSearchBox.Text = "Custom Date Filter"
        Me.uegbSearchBox.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.uegbSearchBox.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.uegbSearchBox.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        Me.uegbSearchBox.Visible = False
        '
        'UltraExpandableGroupBoxPanel1
        '
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnSearchClose)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblCustomTitle)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.cboEmployee)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblemp)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnDates)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnShow)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.dtpfromdate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblformdate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lbltodate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.dtptodate)
        Me.UltraExpandableGroupBoxPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraExpandableGroupBoxPanel1.Location = New System.Drawing.Point(3, 26)
        Me.UltraExpandableGroupBoxPanel1.Name = "UltraExpandableGroupBoxPanel1"
        Me.UltraExpandableGroupBoxPanel1.Size = New System.Drawing.Size(441, 198)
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
        Me.btnSearchClose.Location = New System.Drawing.Point(16, 145)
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
        Me.lblCustomTitle.Location = New System.Drawing.Point(16, 12)
        Me.lblCustomTitle.Name = "lblCustomTitle"
        Me.lblCustomTitle.Size = New System.Drawing.Size(39, 16)
        Me.lblCustomTitle.TabIndex = 0
        Me.lblCustomTitle.Text = "Title"
        '
        'ugbDetails
        '
        Me.ugbDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance33.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer))
        Appearance33.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ugbDetails.Appearance = Appearance33
        Me.ugbDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded5
        Me.ugbDetails.Controls.Add(Me.lblFilteredBy)
        Me.ugbDetails.Controls.Add(Me.PictureBox1)
        Me.ugbDetails.Controls.Add(Me.lblText)
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugbDetails.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.BottomRight
        Me.ugbDetails.Location = New System.Drawing.Point(0, 52)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(1040, 58)
        Me.ugbDetails.TabIndex = 699
        '
        'lblFilteredBy
        '
        Me.lblFilteredBy.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblFilteredBy.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer))
        Me.lblFilteredBy.Font = New System.Drawing.Font("Arial", 11.25!)
        Me.lblFilteredBy.ForeColor = System.Drawing.Color.Gainsboro
        Me.lblFilteredBy.Location = New System.Drawing.Point(427, 21)
        Me.lblFilteredBy.Name = "lblFilteredBy"
        Me.lblFilteredBy.Size = New System.Drawing.Size(589, 18)
        Me.lblFilteredBy.TabIndex = 695
        Me.lblFilteredBy.Text = "Filtered By"
        Me.lblFilteredBy.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'PictureBox1
        '
        Me.PictureBox1.BackgroundImage = My.Resources.Reports2022
        Me.PictureBox1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.PictureBox1.Location = New System.Drawing.Point(29, 14)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(30, 30)
        Me.PictureBox1.TabIndex = 665
        Me.PictureBox1.TabStop = False
        '
        'frmRMReport
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me._frmRMReportAutoHideControl)
        Me.Controls.Add(Me.uegbSearchBox)
        Me.Controls.Add(Me.tvRMReports)
        Me.Controls.Add(Me.lblRptLoadmsg)
        Me.Controls.Add(Me.grdReports)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me._frmRMReportUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._frmRMReportUnpinnedTabAreaTop)
        Me.Controls.Add(Me._frmRMReportUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._frmRMReportUnpinnedTabAreaRight)
        Me.Controls.Add(Me.tsRMReport)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRMReport"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reporting Manager Report"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tsRMReport.ResumeLayout(False)
        Me.tsRMReport.PerformLayout()
        Me.cmsDateFilter.ResumeLayout(False)
        CType(Me.grdReports, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udmRMReport, System.ComponentModel.ISupportInitialize).EndInit()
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
