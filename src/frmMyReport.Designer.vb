Partial Class frmMyReport
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMyReport))
        Me.tvMyReports = New System.Windows.Forms.TreeView()
        Me.tsMyReport = New System.Windows.Forms.ToolStrip()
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
        Me.tsmioptions = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiSRFilter = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSRGroup = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSRAggregate = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmioptions_old = New System.Windows.Forms.ToolStripSplitButton()
        Me.tsmiFilter1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmigroup1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAggregate1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnExExcel = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiOpen = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSaveAs = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmifieldchooser = New System.Windows.Forms.ToolStripButton()
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel()
        Me.Cmsquickdates = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmithisweek = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLastWeek = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiThisMonth = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLastMonth = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiThisYear = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLastYear = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAll = New System.Windows.Forms.ToolStripMenuItem()
        Me.grdReports = New Infragistics.Win.UltraWinGrid.UltraGrid()
        Me.btnExport = New System.Windows.Forms.Button()
        Me.ExportExcel = New Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter(Me.components)
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblFilteredBy = New System.Windows.Forms.Label()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.lblText = New System.Windows.Forms.Label()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.lblName = New System.Windows.Forms.Label()
        Me.lblRptLoadmsg = New System.Windows.Forms.Label()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.lblMyRep = New System.Windows.Forms.Label()
        Me.tsmiFilter = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiGroup = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAggregate = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnDates = New System.Windows.Forms.Button()
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker()
        Me.lblToDate = New System.Windows.Forms.Label()
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker()
        Me.btnShow = New System.Windows.Forms.Button()
        Me.lblFromDate = New System.Windows.Forms.Label()
        Me.ttreport = New System.Windows.Forms.ToolTip(Me.components)
        Me.uegbSearchBox = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.UltraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.btnSearchClose = New System.Windows.Forms.Button()
        Me.lblCustomTitle = New System.Windows.Forms.Label()
        Me.sfdExcelFile = New System.Windows.Forms.SaveFileDialog()
        Me.tsMyReport.SuspendLayout()
        Me.cmsDateFilter.SuspendLayout()
        Me.Cmsquickdates.SuspendLayout()
        CType(Me.grdReports, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uegbSearchBox, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uegbSearchBox.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel1.SuspendLayout()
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
        Me.tvMyReports.Size = New System.Drawing.Size(237, 589)
        Me.tvMyReports.TabIndex = 15
        Me.ttreport.SetToolTip(Me.tvMyReports, "Click on Report Name OR press enter to view Report")
        '
        'tsMyReport
        '
        Me.tsMyReport.BackColor = System.Drawing.Color.White
        Me.tsMyReport.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsMyReport.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsMyReport.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsMyReport.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsMyReport.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnClose, Me.tsbFilter, Me.tsmioptions, Me.tsmioptions_old, Me.btnExExcel, Me.tsmifieldchooser, Me.tsptitle})
        Me.tsMyReport.Location = New System.Drawing.Point(0, 0)
        Me.tsMyReport.Name = "tsMyReport"
        Me.tsMyReport.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsMyReport.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsMyReport.Size = New System.Drawing.Size(1028, 54)
        Me.tsMyReport.TabIndex = 14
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
        Me.tsbFilter.Image = My.Resources.Resources.Calendar2022
        Me.tsbFilter.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbFilter.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsbFilter.Name = "tsbFilter"
        Me.tsbFilter.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbFilter.ShowDropDownArrow = False
        Me.tsbFilter.Size = New System.Drawing.Size(87, 42)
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
        Me.tsmioptions.Size = New System.Drawing.Size(113, 42)
        Me.tsmioptions.Text = "Smart Report"
        Me.tsmioptions.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsmioptions.ToolTipText = "Smart Report (Ctrl S)"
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
        'tsmioptions_old
        '
        Me.tsmioptions_old.BackColor = System.Drawing.Color.White
        Me.tsmioptions_old.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFilter1, Me.tsmigroup1, Me.tsmiAggregate1})
        Me.tsmioptions_old.Image = My.Resources.Resources.SmartReport2022
        Me.tsmioptions_old.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsmioptions_old.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.tsmioptions_old.Name = "tsmioptions_old"
        Me.tsmioptions_old.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsmioptions_old.Size = New System.Drawing.Size(85, 40)
        Me.tsmioptions_old.Text = "Options"
        Me.tsmioptions_old.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsmioptions_old.Visible = False
        '
        'tsmiFilter1
        '
        Me.tsmiFilter1.BackColor = System.Drawing.Color.White
        Me.tsmiFilter1.Name = "tsmiFilter1"
        Me.tsmiFilter1.Size = New System.Drawing.Size(132, 22)
        Me.tsmiFilter1.Text = "Filter"
        '
        'tsmigroup1
        '
        Me.tsmigroup1.BackColor = System.Drawing.Color.White
        Me.tsmigroup1.Name = "tsmigroup1"
        Me.tsmigroup1.Size = New System.Drawing.Size(132, 22)
        Me.tsmigroup1.Text = "Group"
        '
        'tsmiAggregate1
        '
        Me.tsmiAggregate1.BackColor = System.Drawing.Color.White
        Me.tsmiAggregate1.Name = "tsmiAggregate1"
        Me.tsmiAggregate1.Size = New System.Drawing.Size(132, 22)
        Me.tsmiAggregate1.Text = "Aggregate"
        '
        'btnExExcel
        '
        Me.btnExExcel.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiOpen, Me.tsmiSaveAs})
        Me.btnExExcel.Image = My.Resources.Resources.Excel2022
        Me.btnExExcel.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnExExcel.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnExExcel.Name = "btnExExcel"
        Me.btnExExcel.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnExExcel.Size = New System.Drawing.Size(127, 40)
        Me.btnExExcel.Text = "Export To Excel"
        Me.btnExExcel.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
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
        'tsmifieldchooser
        '
        Me.tsmifieldchooser.Image = My.Resources.Resources.FieldChooser2022
        Me.tsmifieldchooser.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsmifieldchooser.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsmifieldchooser.Name = "tsmifieldchooser"
        Me.tsmifieldchooser.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsmifieldchooser.Size = New System.Drawing.Size(103, 42)
        Me.tsmifieldchooser.Text = "Field Chooser"
        Me.tsmifieldchooser.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsmifieldchooser.Visible = False
        '
        'tsptitle
        '
        Me.tsptitle.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsptitle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsptitle.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.tsptitle.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsptitle.Name = "tsptitle"
        Me.tsptitle.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tsptitle.Size = New System.Drawing.Size(98, 42)
        Me.tsptitle.Text = "My Reports"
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
        'grdReports
        '
        Me.grdReports.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.Color.Gainsboro
        Me.grdReports.DisplayLayout.Appearance = Appearance1
        Me.grdReports.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance8.ForeColor = System.Drawing.Color.White
        Me.grdReports.DisplayLayout.CaptionAppearance = Appearance8
        Me.grdReports.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance17.BorderColor = System.Drawing.SystemColors.Window
        Me.grdReports.DisplayLayout.GroupByBox.Appearance = Appearance17
        Appearance19.ForeColor = System.Drawing.Color.Black
        Me.grdReports.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance19
        Me.grdReports.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance30.BackColor = System.Drawing.Color.White
        Appearance30.BackColor2 = System.Drawing.Color.Gray
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Appearance30.ForeColor = System.Drawing.Color.DimGray
        Me.grdReports.DisplayLayout.GroupByBox.PromptAppearance = Appearance30
        Me.grdReports.DisplayLayout.MaxColScrollRegions = 1
        Me.grdReports.DisplayLayout.MaxRowScrollRegions = 1
        Appearance31.BackColor = System.Drawing.SystemColors.Window
        Appearance31.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grdReports.DisplayLayout.Override.ActiveCellAppearance = Appearance31
        Appearance18.BackColor = System.Drawing.Color.LightGray
        Appearance18.ForeColor = System.Drawing.Color.Black
        Me.grdReports.DisplayLayout.Override.ActiveRowAppearance = Appearance18
        Me.grdReports.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.grdReports.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdReports.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdReports.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        Me.grdReports.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdReports.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grdReports.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance6.BackColor = System.Drawing.SystemColors.Window
        Me.grdReports.DisplayLayout.Override.CardAreaAppearance = Appearance6
        Appearance9.BorderColor = System.Drawing.Color.Silver
        Appearance9.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grdReports.DisplayLayout.Override.CellAppearance = Appearance9
        Me.grdReports.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grdReports.DisplayLayout.Override.CellPadding = 0
        Me.grdReports.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.HeaderIcons
        Appearance10.BackColor = System.Drawing.Color.White
        Appearance10.BackColor2 = System.Drawing.Color.Gray
        Appearance10.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Appearance10.BorderColor = System.Drawing.SystemColors.Window
        Me.grdReports.DisplayLayout.Override.GroupByRowAppearance = Appearance10
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(117, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(117, Byte), Integer))
        Appearance11.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance11.FontData.SizeInPoints = 9.0!
        Appearance11.ForeColor = System.Drawing.Color.White
        Appearance11.TextHAlignAsString = "Left"
        Me.grdReports.DisplayLayout.Override.HeaderAppearance = Appearance11
        Me.grdReports.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grdReports.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.BorderColor = System.Drawing.Color.Silver
        Me.grdReports.DisplayLayout.Override.RowAppearance = Appearance13
        Appearance12.BackColor = System.Drawing.Color.Silver
        Appearance12.BackColor2 = System.Drawing.Color.White
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grdReports.DisplayLayout.Override.RowSelectorAppearance = Appearance12
        Me.grdReports.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grdReports.DisplayLayout.Override.TemplateAddRowAppearance = Appearance4
        Me.grdReports.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdReports.Font = New System.Drawing.Font("Arial", 8.25!)
        Me.grdReports.Location = New System.Drawing.Point(253, 118)
        Me.grdReports.Name = "grdReports"
        Me.grdReports.Size = New System.Drawing.Size(763, 589)
        Me.grdReports.TabIndex = 18
        Me.grdReports.Text = "UltraGrid1"
        '
        'btnExport
        '
        Me.btnExport.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnExport.Location = New System.Drawing.Point(598, 12)
        Me.btnExport.Name = "btnExport"
        Me.btnExport.Size = New System.Drawing.Size(62, 20)
        Me.btnExport.TabIndex = 21
        Me.btnExport.Text = "Export To Excel"
        Me.btnExport.UseVisualStyleBackColor = True
        Me.btnExport.Visible = False
        '
        'ugbDetails
        '
        Me.ugbDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer), CType(CType(18, Byte), Integer))
        Appearance29.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.ugbDetails.Appearance = Appearance29
        Me.ugbDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rectangular3D
        Me.ugbDetails.Controls.Add(Me.lblFilteredBy)
        Me.ugbDetails.Controls.Add(Me.PictureBox1)
        Me.ugbDetails.Controls.Add(Me.lblText)
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Controls.Add(Me.lblName)
        Me.ugbDetails.Controls.Add(Me.lblRptLoadmsg)
        Me.ugbDetails.Controls.Add(Me.btnPrev)
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugbDetails.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOutsideBorder
        Me.ugbDetails.Location = New System.Drawing.Point(0, 52)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(1028, 58)
        Me.ugbDetails.TabIndex = 667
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
        'lblText
        '
        Me.lblText.AutoSize = True
        Me.lblText.Font = New System.Drawing.Font("Arial", 14.25!)
        Me.lblText.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblText.Location = New System.Drawing.Point(65, 19)
        Me.lblText.Name = "lblText"
        Me.lblText.Size = New System.Drawing.Size(60, 22)
        Me.lblText.TabIndex = 663
        Me.lblText.Text = "Name"
        Me.lblText.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.BackgroundImage = My.Resources.Resources.green_right
        Me.btnNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNext.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnNext.FlatAppearance.BorderSize = 0
        Me.btnNext.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btnNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.Location = New System.Drawing.Point(718, 20)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(30, 26)
        Me.btnNext.TabIndex = 657
        Me.btnNext.UseVisualStyleBackColor = False
        Me.btnNext.Visible = False
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.White
        Me.lblName.Location = New System.Drawing.Point(241, 12)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(54, 32)
        Me.lblName.TabIndex = 664
        Me.lblName.Text = "My"
        Me.lblName.Visible = False
        '
        'lblRptLoadmsg
        '
        Me.lblRptLoadmsg.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRptLoadmsg.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRptLoadmsg.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblRptLoadmsg.Location = New System.Drawing.Point(301, 19)
        Me.lblRptLoadmsg.Name = "lblRptLoadmsg"
        Me.lblRptLoadmsg.Size = New System.Drawing.Size(135, 22)
        Me.lblRptLoadmsg.TabIndex = 688
        Me.lblRptLoadmsg.Text = "  Loading ...... Please wait  "
        Me.lblRptLoadmsg.Visible = False
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.Color.Transparent
        Me.btnPrev.BackgroundImage = My.Resources.Resources.green_left
        Me.btnPrev.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPrev.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnPrev.FlatAppearance.BorderSize = 0
        Me.btnPrev.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnPrev.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btnPrev.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnPrev.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrev.Location = New System.Drawing.Point(454, 20)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(30, 26)
        Me.btnPrev.TabIndex = 658
        Me.btnPrev.UseVisualStyleBackColor = False
        Me.btnPrev.Visible = False
        '
        'lblMyRep
        '
        Me.lblMyRep.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMyRep.ForeColor = System.Drawing.Color.Black
        Me.lblMyRep.Location = New System.Drawing.Point(398, 9)
        Me.lblMyRep.Name = "lblMyRep"
        Me.lblMyRep.Size = New System.Drawing.Size(125, 23)
        Me.lblMyRep.TabIndex = 665
        Me.lblMyRep.Text = "Report"
        Me.lblMyRep.Visible = False
        '
        'tsmiFilter
        '
        Me.tsmiFilter.BackColor = System.Drawing.Color.White
        Me.tsmiFilter.Name = "tsmiFilter"
        Me.tsmiFilter.Size = New System.Drawing.Size(136, 22)
        Me.tsmiFilter.Text = "Filter"
        '
        'tsmiGroup
        '
        Me.tsmiGroup.BackColor = System.Drawing.Color.White
        Me.tsmiGroup.Name = "tsmiGroup"
        Me.tsmiGroup.Size = New System.Drawing.Size(136, 22)
        Me.tsmiGroup.Text = "Group"
        '
        'tsmiAggregate
        '
        Me.tsmiAggregate.BackColor = System.Drawing.Color.White
        Me.tsmiAggregate.Name = "tsmiAggregate"
        Me.tsmiAggregate.Size = New System.Drawing.Size(136, 22)
        Me.tsmiAggregate.Text = "Aggregate"
        '
        'btnDates
        '
        Me.btnDates.ContextMenuStrip = Me.Cmsquickdates
        Me.btnDates.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDates.ForeColor = System.Drawing.Color.Black
        Me.btnDates.Location = New System.Drawing.Point(398, 38)
        Me.btnDates.Name = "btnDates"
        Me.btnDates.Size = New System.Drawing.Size(22, 22)
        Me.btnDates.TabIndex = 679
        Me.btnDates.Text = "Q"
        Me.ttreport.SetToolTip(Me.btnDates, "Quick Link")
        Me.btnDates.UseVisualStyleBackColor = True
        Me.btnDates.Visible = False
        '
        'dtpFromDate
        '
        Me.dtpFromDate.Checked = False
        Me.dtpFromDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromDate.Location = New System.Drawing.Point(109, 38)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.ShowCheckBox = True
        Me.dtpFromDate.Size = New System.Drawing.Size(123, 23)
        Me.dtpFromDate.TabIndex = 676
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToDate.Location = New System.Drawing.Point(239, 42)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(27, 16)
        Me.lblToDate.TabIndex = 675
        Me.lblToDate.Text = "To "
        '
        'dtpToDate
        '
        Me.dtpToDate.Checked = False
        Me.dtpToDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToDate.Location = New System.Drawing.Point(267, 38)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.ShowCheckBox = True
        Me.dtpToDate.Size = New System.Drawing.Size(123, 23)
        Me.dtpToDate.TabIndex = 677
        '
        'btnShow
        '
        Me.btnShow.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnShow.FlatAppearance.BorderSize = 0
        Me.btnShow.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShow.Font = New System.Drawing.Font("Verdana", 12.0!)
        Me.btnShow.ForeColor = System.Drawing.Color.White
        Me.btnShow.Location = New System.Drawing.Point(292, 80)
        Me.btnShow.Name = "btnShow"
        Me.btnShow.Size = New System.Drawing.Size(99, 26)
        Me.btnShow.TabIndex = 678
        Me.btnShow.Text = "Filter"
        Me.btnShow.UseVisualStyleBackColor = False
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFromDate.Location = New System.Drawing.Point(30, 42)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(68, 16)
        Me.lblFromDate.TabIndex = 674
        Me.lblFromDate.Text = "From Date"
        '
        'uegbSearchBox
        '
        Me.uegbSearchBox.Anchor = System.Windows.Forms.AnchorStyles.Top
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BackColor2 = System.Drawing.Color.White
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance2.FontData.Name = "Tahoma"
        Appearance2.FontData.SizeInPoints = 12.0!
        Me.uegbSearchBox.Appearance = Appearance2
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance3.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.uegbSearchBox.ContentAreaAppearance = Appearance3
        Me.uegbSearchBox.Controls.Add(Me.UltraExpandableGroupBoxPanel1)
        Me.uegbSearchBox.ExpandedSize = New System.Drawing.Size(455, 163)
        Me.uegbSearchBox.ExpansionIndicator = Infragistics.Win.Misc.GroupBoxExpansionIndicator.CheckBox
        Me.uegbSearchBox.ExpansionIndicatorCollapsed = My.Resources.Resources.Search_w_2022
        Me.uegbSearchBox.ExpansionIndicatorExpanded = My.Resources.Resources.Search_w_2022
        Me.uegbSearchBox.ForeColor = System.Drawing.Color.Black
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance7.ForeColor = System.Drawing.Color.Black
        Me.uegbSearchBox.HeaderAppearance = Appearance7
        Me.uegbSearchBox.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.TwoColor
        Me.uegbSearchBox.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.Toggle
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance20.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance20.FontData.BoldAsString = "False"
        Appearance20.ForeColor = System.Drawing.Color.White
        Me.uegbSearchBox.HeaderCollapsedAppearance = Appearance20
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance21.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance21.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance21.FontData.BoldAsString = "False"
        Appearance21.ForeColor = System.Drawing.Color.White
        Me.uegbSearchBox.HeaderExpandedAppearance = Appearance21
        Appearance5.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.uegbSearchBox.HeaderHotTrackingAppearance = Appearance5
        Me.uegbSearchBox.Location = New System.Drawing.Point(372, 12)
        Me.uegbSearchBox.Name = "uegbSearchBox"
        Me.uegbSearchBox.Size = New System.Drawing.Size(455, 163)
        Me.uegbSearchBox.TabIndex = 696
        Me.uegbSearchBox.Text = "Custom Date Filter"
        Me.uegbSearchBox.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.uegbSearchBox.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.uegbSearchBox.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        Me.uegbSearchBox.Visible = False
        '
        'UltraExpandableGroupBoxPanel1
        '
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnSearchClose)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblCustomTitle)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.dtpFromDate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblFromDate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.dtpToDate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnDates)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblToDate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnShow)
        Me.UltraExpandableGroupBoxPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraExpandableGroupBoxPanel1.Location = New System.Drawing.Point(3, 26)
        Me.UltraExpandableGroupBoxPanel1.Name = "UltraExpandableGroupBoxPanel1"
        Me.UltraExpandableGroupBoxPanel1.Size = New System.Drawing.Size(449, 134)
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
        Me.btnSearchClose.Location = New System.Drawing.Point(37, 80)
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
        Me.lblCustomTitle.Location = New System.Drawing.Point(25, 12)
        Me.lblCustomTitle.Name = "lblCustomTitle"
        Me.lblCustomTitle.Size = New System.Drawing.Size(39, 16)
        Me.lblCustomTitle.TabIndex = 0
        Me.lblCustomTitle.Text = "Title"
        '
        'frmMyReport
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 719)
        Me.Controls.Add(Me.uegbSearchBox)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me.lblMyRep)
        Me.Controls.Add(Me.btnExport)
        Me.Controls.Add(Me.grdReports)
        Me.Controls.Add(Me.tsMyReport)
        Me.Controls.Add(Me.tvMyReports)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMyReport"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "My Report"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tsMyReport.ResumeLayout(False)
        Me.tsMyReport.PerformLayout()
        Me.cmsDateFilter.ResumeLayout(False)
        Me.Cmsquickdates.ResumeLayout(False)
        CType(Me.grdReports, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uegbSearchBox, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uegbSearchBox.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private components As System.ComponentModel.IContainer
    Friend WithEvents tsMyReport As System.Windows.Forms.ToolStrip
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsbFilter As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents cmsDateFilter As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiPrevious As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiPreYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCurrent As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCurToday As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCurWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCurMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCurYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNext As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNextWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNextMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiNextYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiDateFilteAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiCustom As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmioptions As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmioptions_old As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents tsmiFilter1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmigroup1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAggregate1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnExExcel As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiOpen As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSaveAs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmifieldchooser As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents Cmsquickdates As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmithisweek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLastWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiThisMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLastMonth As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiThisYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLastYear As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAll As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnExport As System.Windows.Forms.Button
    Friend WithEvents ExportExcel As Infragistics.Win.UltraWinGrid.ExcelExport.UltraGridExcelExporter
    Friend WithEvents ugbDetails As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents lblText As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents lblMyRep As System.Windows.Forms.Label
    Friend WithEvents tsmiFilter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiGroup As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAggregate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ttreport As System.Windows.Forms.ToolTip
    Friend WithEvents uegbSearchBox As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents btnSearchClose As System.Windows.Forms.Button
    Friend WithEvents sfdExcelFile As System.Windows.Forms.SaveFileDialog
End Class
