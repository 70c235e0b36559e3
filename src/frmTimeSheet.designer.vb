Partial Class frmTimeSheet
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook()
        Dim Appearance110 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance111 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance112 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance113 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance114 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DataGridViewCellStyle48 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle49 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle50 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTimeSheet))
        Dim DataGridViewCellStyle76 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle77 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle78 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle79 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle80 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle81 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle87 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle82 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle83 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle94 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle95 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle96 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle89 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle107 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle108 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle92 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim UltraExplorerBarGroup7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle28 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle29 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.uebccGeneral = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.lblTimeSheetTotal = New System.Windows.Forms.Label()
        Me.pbLeave = New System.Windows.Forms.PictureBox()
        Me.pbExpense = New System.Windows.Forms.PictureBox()
        Me.pbAttachment = New System.Windows.Forms.PictureBox()
        Me.lblTrialCount = New System.Windows.Forms.Label()
        Me.btnPreMonth = New System.Windows.Forms.Button()
        Me.btnNxtMnth = New System.Windows.Forms.Button()
        Me.lblOvertimeReason = New System.Windows.Forms.Label()
        Me.lblNotes = New System.Windows.Forms.Label()
        Me.umvmMonth = New Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti()
        Me.UltraCalendarLook1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.cmsTimesheetDelete = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmDeleteTimesheet = New System.Windows.Forms.ToolStripMenuItem()
        Me.llOtHrs = New System.Windows.Forms.LinkLabel()
        Me.uteNotes = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.btnNotes = New System.Windows.Forms.Button()
        Me.lblTotal = New System.Windows.Forms.Label()
        Me.lblLeave = New System.Windows.Forms.Label()
        Me.cmsLeaveDelete = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiLvDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblimgExpense = New System.Windows.Forms.Label()
        Me.lblAtt = New System.Windows.Forms.Label()
        Me.uebccAttachment = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.btnMnuAttachment = New System.Windows.Forms.Button()
        Me.cmsAttachment = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAttachmentView = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAttachmentAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAttachmentDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnAddAtt = New System.Windows.Forms.Button()
        Me.grdAttachment = New System.Windows.Forms.DataGridView()
        Me.btnViewAtt = New System.Windows.Forms.Button()
        Me.btnDelAtt = New System.Windows.Forms.Button()
        Me.uebccLink = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.btnMnuLink = New System.Windows.Forms.Button()
        Me.btnAddLink = New System.Windows.Forms.Button()
        Me.grdLink = New System.Windows.Forms.DataGridView()
        Me.btnDeleteLink = New System.Windows.Forms.Button()
        Me.btnView = New System.Windows.Forms.Button()
        Me.uebccFTP = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.btnMnuFTP = New System.Windows.Forms.Button()
        Me.btnAddFTP = New System.Windows.Forms.Button()
        Me.grdFTP = New System.Windows.Forms.DataGridView()
        Me.btnViewFTP = New System.Windows.Forms.Button()
        Me.btnDeleteFTP = New System.Windows.Forms.Button()
        Me.uebccOTReason = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.btnMnuOTreason = New System.Windows.Forms.Button()
        Me.btnDeleteOTRsn = New System.Windows.Forms.Button()
        Me.grdOTReason = New System.Windows.Forms.DataGridView()
        Me.btnEditOTRsn = New System.Windows.Forms.Button()
        Me.uebccExpense = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.grdExpense = New System.Windows.Forms.DataGridView()
        Me.lblExpStatus = New System.Windows.Forms.Label()
        Me.uebccSummary = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.lbltaskSummary = New System.Windows.Forms.Label()
        Me.lblProjectSummary = New System.Windows.Forms.Label()
        Me.grdProjectSummary = New System.Windows.Forms.DataGridView()
        Me.grdTaskSummary = New System.Windows.Forms.DataGridView()
        Me.uebMyTimesheet = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar()
        Me.lblHoliday = New System.Windows.Forms.Label()
        Me.lblLeaveDisplay = New System.Windows.Forms.Label()
        Me.lblDateRange = New System.Windows.Forms.Label()
        Me.TlStrip = New System.Windows.Forms.ToolStrip()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.tssNew = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.tssSave = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbAdd = New System.Windows.Forms.ToolStripButton()
        Me.tssAdd = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbEdit = New System.Windows.Forms.ToolStripButton()
        Me.tssEdit = New System.Windows.Forms.ToolStripSeparator()
        Me.tsbDelete = New System.Windows.Forms.ToolStripButton()
        Me.tssDelete = New System.Windows.Forms.ToolStripSeparator()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel()
        Me.tsbQukLnk = New System.Windows.Forms.ToolStripDropDownButton()
        Me.tsmiTimesheetQlnk = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiQlSubmit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiQlCheckStatus = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiExpQl = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiQlExpDet = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiQlLeave = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRequestQl = New System.Windows.Forms.ToolStripMenuItem()
        Me.udvDay = New Infragistics.Win.UltraWinSchedule.UltraDayView()
        Me.UltraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.cmsAdd = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmOpenAtt = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRecentTask = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiTask1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiTask2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiTask3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiTask4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiTask5 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiTask6 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiTask7 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiTask8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiTask9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiTask10 = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblTmsDateTotal = New System.Windows.Forms.Label()
        Me.ttTimeSheet = New System.Windows.Forms.ToolTip(Me.components)
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.btnEdit = New System.Windows.Forms.Button()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.lblStatusRejected = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.lblStatusApproved = New System.Windows.Forms.Label()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.btnDelete = New System.Windows.Forms.Button()
        Me.picLock = New System.Windows.Forms.PictureBox()
        Me.cmsSeeMore = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiTimesheet = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiSubmit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiApprove = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiChekcStatus = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiExpnese = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiExpenseDetail = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLeave = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiRequest = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLeaveApprove = New System.Windows.Forms.ToolStripMenuItem()
        Me.epTimesheet = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.UltraExplorerBarContainerControl1 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.UltraExplorerBarContainerControl4 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.DataGridView2 = New System.Windows.Forms.DataGridView()
        Me.DataGridView3 = New System.Windows.Forms.DataGridView()
        Me.UltraExplorerBarContainerControl2 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.DataGridView4 = New System.Windows.Forms.DataGridView()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.UltraExplorerBarContainerControl5 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.DataGridView5 = New System.Windows.Forms.DataGridView()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.UltraExplorerBarContainerControl6 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.UltraTextEditor1 = New Infragistics.Win.UltraWinEditors.UltraTextEditor()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.DataGridView6 = New System.Windows.Forms.DataGridView()
        Me.UltraExplorerBarContainerControl3 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.Button10 = New System.Windows.Forms.Button()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.UltraMonthViewMulti1 = New Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti()
        Me.UltraExplorerBarContainerControl13 = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl()
        Me.ttDayview = New System.Windows.Forms.ToolTip(Me.components)
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblMonth = New System.Windows.Forms.Label()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.lblSubHeading = New System.Windows.Forms.Label()
        Me.dtpToTime = New System.Windows.Forms.DateTimePicker()
        Me.btnSeeMore = New System.Windows.Forms.Button()
        Me.cmsLink = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiLinkView = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLinkAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLinkDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsFTP = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiFTPView = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiFTPAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiFTPDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsOTReason = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiOTEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiOTDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.uebccGeneral.SuspendLayout()
        CType(Me.pbLeave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbExpense, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbAttachment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.umvmMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsTimesheetDelete.SuspendLayout()
        CType(Me.uteNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsLeaveDelete.SuspendLayout()
        Me.uebccAttachment.SuspendLayout()
        Me.cmsAttachment.SuspendLayout()
        CType(Me.grdAttachment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uebccLink.SuspendLayout()
        CType(Me.grdLink, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uebccFTP.SuspendLayout()
        CType(Me.grdFTP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uebccOTReason.SuspendLayout()
        CType(Me.grdOTReason, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uebccExpense.SuspendLayout()
        CType(Me.grdExpense, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uebccSummary.SuspendLayout()
        CType(Me.grdProjectSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTaskSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uebMyTimesheet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uebMyTimesheet.SuspendLayout()
        Me.TlStrip.SuspendLayout()
        CType(Me.udvDay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsAdd.SuspendLayout()
        CType(Me.picLock, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsSeeMore.SuspendLayout()
        CType(Me.epTimesheet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExplorerBarContainerControl1.SuspendLayout()
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExplorerBarContainerControl4.SuspendLayout()
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExplorerBarContainerControl2.SuspendLayout()
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExplorerBarContainerControl5.SuspendLayout()
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExplorerBarContainerControl6.SuspendLayout()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataGridView6, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraExplorerBarContainerControl3.SuspendLayout()
        CType(Me.UltraMonthViewMulti1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        Me.cmsLink.SuspendLayout()
        Me.cmsFTP.SuspendLayout()
        Me.cmsOTReason.SuspendLayout()
        Me.SuspendLayout()
        '
        'uebccGeneral
        '
        Me.uebccGeneral.Controls.Add(Me.lblTimeSheetTotal)
        Me.uebccGeneral.Controls.Add(Me.pbLeave)
        Me.uebccGeneral.Controls.Add(Me.pbExpense)
        Me.uebccGeneral.Controls.Add(Me.pbAttachment)
        Me.uebccGeneral.Controls.Add(Me.lblTrialCount)
        Me.uebccGeneral.Controls.Add(Me.btnPreMonth)
        Me.uebccGeneral.Controls.Add(Me.btnNxtMnth)
        Me.uebccGeneral.Controls.Add(Me.lblOvertimeReason)
        Me.uebccGeneral.Controls.Add(Me.lblNotes)
        Me.uebccGeneral.Controls.Add(Me.umvmMonth)
        Me.uebccGeneral.Controls.Add(Me.llOtHrs)
        Me.uebccGeneral.Controls.Add(Me.uteNotes)
        Me.uebccGeneral.Controls.Add(Me.btnNotes)
        Me.uebccGeneral.Controls.Add(Me.lblTotal)
        Me.uebccGeneral.Controls.Add(Me.lblLeave)
        Me.uebccGeneral.Controls.Add(Me.lblimgExpense)
        Me.uebccGeneral.Controls.Add(Me.lblAtt)
        Me.uebccGeneral.ForeColor = System.Drawing.Color.Black
        Me.uebccGeneral.Location = New System.Drawing.Point(6, 31)
        Me.uebccGeneral.Name = "uebccGeneral"
        Me.uebccGeneral.Size = New System.Drawing.Size(441, 501)
        Me.uebccGeneral.TabIndex = 0
        '
        'lblTimeSheetTotal
        '
        Me.lblTimeSheetTotal.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTimeSheetTotal.BackColor = System.Drawing.Color.Transparent
        Me.lblTimeSheetTotal.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblTimeSheetTotal.ForeColor = System.Drawing.Color.Red
        Me.lblTimeSheetTotal.Location = New System.Drawing.Point(16, 460)
        Me.lblTimeSheetTotal.Name = "lblTimeSheetTotal"
        Me.lblTimeSheetTotal.Size = New System.Drawing.Size(395, 15)
        Me.lblTimeSheetTotal.TabIndex = 666
        Me.lblTimeSheetTotal.Text = " 25 Trial Entries"
        Me.lblTimeSheetTotal.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblTimeSheetTotal.Visible = False
        '
        'pbLeave
        '
        Me.pbLeave.BackgroundImage = Global.TimeTracker.My.Resources.Resources.Leave2022a
        Me.pbLeave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbLeave.Location = New System.Drawing.Point(390, 392)
        Me.pbLeave.Name = "pbLeave"
        Me.pbLeave.Size = New System.Drawing.Size(25, 25)
        Me.pbLeave.TabIndex = 663
        Me.pbLeave.TabStop = False
        '
        'pbExpense
        '
        Me.pbExpense.BackgroundImage = Global.TimeTracker.My.Resources.Resources.Expense2022a
        Me.pbExpense.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbExpense.Location = New System.Drawing.Point(338, 392)
        Me.pbExpense.Name = "pbExpense"
        Me.pbExpense.Size = New System.Drawing.Size(25, 25)
        Me.pbExpense.TabIndex = 662
        Me.pbExpense.TabStop = False
        '
        'pbAttachment
        '
        Me.pbAttachment.BackgroundImage = Global.TimeTracker.My.Resources.Resources.Attachment2022
        Me.pbAttachment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbAttachment.Location = New System.Drawing.Point(286, 392)
        Me.pbAttachment.Name = "pbAttachment"
        Me.pbAttachment.Size = New System.Drawing.Size(25, 25)
        Me.pbAttachment.TabIndex = 661
        Me.pbAttachment.TabStop = False
        '
        'lblTrialCount
        '
        Me.lblTrialCount.AutoSize = True
        Me.lblTrialCount.BackColor = System.Drawing.Color.Transparent
        Me.lblTrialCount.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblTrialCount.ForeColor = System.Drawing.Color.Red
        Me.lblTrialCount.Location = New System.Drawing.Point(132, 193)
        Me.lblTrialCount.Name = "lblTrialCount"
        Me.lblTrialCount.Size = New System.Drawing.Size(171, 16)
        Me.lblTrialCount.TabIndex = 660
        Me.lblTrialCount.Text = "Trial Version Total : 0/10"
        Me.lblTrialCount.Visible = False
        '
        'btnPreMonth
        '
        Me.btnPreMonth.BackgroundImage = Global.TimeTracker.My.Resources.Resources.left2022b16
        Me.btnPreMonth.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPreMonth.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnPreMonth.FlatAppearance.BorderSize = 0
        Me.btnPreMonth.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnPreMonth.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnPreMonth.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnPreMonth.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreMonth.Location = New System.Drawing.Point(20, 2)
        Me.btnPreMonth.Name = "btnPreMonth"
        Me.btnPreMonth.Size = New System.Drawing.Size(16, 16)
        Me.btnPreMonth.TabIndex = 659
        Me.ttTimeSheet.SetToolTip(Me.btnPreMonth, "Previous")
        Me.btnPreMonth.UseVisualStyleBackColor = True
        '
        'btnNxtMnth
        '
        Me.btnNxtMnth.BackgroundImage = Global.TimeTracker.My.Resources.Resources.right2022b16
        Me.btnNxtMnth.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNxtMnth.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnNxtMnth.FlatAppearance.BorderSize = 0
        Me.btnNxtMnth.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnNxtMnth.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnNxtMnth.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnNxtMnth.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNxtMnth.Location = New System.Drawing.Point(393, 2)
        Me.btnNxtMnth.Name = "btnNxtMnth"
        Me.btnNxtMnth.Size = New System.Drawing.Size(16, 16)
        Me.btnNxtMnth.TabIndex = 658
        Me.ttTimeSheet.SetToolTip(Me.btnNxtMnth, "Next")
        Me.btnNxtMnth.UseVisualStyleBackColor = True
        '
        'lblOvertimeReason
        '
        Me.lblOvertimeReason.AutoEllipsis = True
        Me.lblOvertimeReason.Font = New System.Drawing.Font("Verdana", 10.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOvertimeReason.ForeColor = System.Drawing.Color.Black
        Me.lblOvertimeReason.Location = New System.Drawing.Point(17, 456)
        Me.lblOvertimeReason.Name = "lblOvertimeReason"
        Me.lblOvertimeReason.Size = New System.Drawing.Size(272, 22)
        Me.lblOvertimeReason.TabIndex = 629
        '
        'lblNotes
        '
        Me.lblNotes.AutoSize = True
        Me.lblNotes.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblNotes.ForeColor = System.Drawing.Color.DimGray
        Me.lblNotes.Location = New System.Drawing.Point(17, 237)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(46, 16)
        Me.lblNotes.TabIndex = 623
        Me.lblNotes.Text = "Notes"
        '
        'umvmMonth
        '
        Me.umvmMonth.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.BackColor2 = System.Drawing.Color.White
        Appearance4.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance4.BorderColor = System.Drawing.Color.Transparent
        Appearance4.FontData.Name = "Verdana"
        Appearance4.FontData.SizeInPoints = 13.0!
        Appearance4.ForeColor = System.Drawing.Color.Black
        Me.umvmMonth.Appearance = Appearance4
        Me.umvmMonth.BackColor = System.Drawing.Color.White
        Me.umvmMonth.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.umvmMonth.BorderStyleDay = Infragistics.Win.UIElementBorderStyle.None
        Me.umvmMonth.CalendarLook = Me.UltraCalendarLook1
        Me.umvmMonth.ContextMenuStrip = Me.cmsTimesheetDelete
        Me.umvmMonth.DayDisplayStyle = Infragistics.Win.UltraWinSchedule.DayDisplayStyle.ScrollableSingleWeekRows
        Me.umvmMonth.DayOfWeekCaptionStyle = Infragistics.Win.UltraWinSchedule.DayOfWeekCaptionStyle.CompactText
        Me.umvmMonth.Location = New System.Drawing.Point(13, 0)
        Me.umvmMonth.MonthHeaderPadding = New System.Drawing.Size(1, 1)
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.umvmMonth.MonthPopupAppearance = Appearance5
        Me.umvmMonth.Name = "umvmMonth"
        Me.umvmMonth.PlaceHoldersVisible = True
        Me.umvmMonth.Size = New System.Drawing.Size(399, 200)
        Me.umvmMonth.TabIndex = 14
        Me.umvmMonth.TabStop = False
        Me.umvmMonth.TrailingDaysVisible = False
        '
        'UltraCalendarLook1
        '
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance13.FontData.BoldAsString = "False"
        Appearance13.FontData.Name = "Verdana"
        Appearance13.FontData.SizeInPoints = 9.75!
        Me.UltraCalendarLook1.AppointmentAppearance = Appearance13
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.UltraCalendarLook1.DayHeaderAppearance = Appearance12
        Appearance9.BackColor = System.Drawing.Color.Transparent
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance9.FontData.BoldAsString = "True"
        Appearance9.FontData.Name = "Verdana"
        Appearance9.FontData.SizeInPoints = 10.0!
        Appearance9.TextHAlignAsString = "Center"
        Me.UltraCalendarLook1.MonthHeaderAppearance = Appearance9
        Appearance110.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        ScrollBarLook1.ButtonAppearance = Appearance110
        Appearance111.BackColor = System.Drawing.Color.Gainsboro
        ScrollBarLook1.ThumbAppearance = Appearance111
        Appearance112.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Appearance112.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Appearance112.BackGradientStyle = Infragistics.Win.GradientStyle.None
        ScrollBarLook1.TrackAppearance = Appearance112
        ScrollBarLook1.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2003
        Me.UltraCalendarLook1.ScrollBarLook = ScrollBarLook1
        Appearance113.BackColor = System.Drawing.Color.LightGray
        Me.UltraCalendarLook1.SelectedDayAppearance = Appearance113
        Me.UltraCalendarLook1.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.OutlookXP
        Appearance114.FontData.BoldAsString = "False"
        Appearance114.FontData.SizeInPoints = 10.0!
        Me.UltraCalendarLook1.WeekAppearance = Appearance114
        '
        'cmsTimesheetDelete
        '
        Me.cmsTimesheetDelete.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmDeleteTimesheet})
        Me.cmsTimesheetDelete.Name = "cmsAdd"
        Me.cmsTimesheetDelete.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cmsTimesheetDelete.Size = New System.Drawing.Size(108, 26)
        '
        'tsmDeleteTimesheet
        '
        Me.tsmDeleteTimesheet.Name = "tsmDeleteTimesheet"
        Me.tsmDeleteTimesheet.Size = New System.Drawing.Size(107, 22)
        Me.tsmDeleteTimesheet.Text = "Delete"
        '
        'llOtHrs
        '
        Me.llOtHrs.AutoSize = True
        Me.llOtHrs.DisabledLinkColor = System.Drawing.Color.Black
        Me.llOtHrs.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llOtHrs.ForeColor = System.Drawing.Color.Black
        Me.llOtHrs.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llOtHrs.LinkColor = System.Drawing.Color.Black
        Me.llOtHrs.Location = New System.Drawing.Point(18, 418)
        Me.llOtHrs.Name = "llOtHrs"
        Me.llOtHrs.Size = New System.Drawing.Size(92, 18)
        Me.llOtHrs.TabIndex = 622
        Me.llOtHrs.TabStop = True
        Me.llOtHrs.Text = "OT hrs     0"
        Me.llOtHrs.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'uteNotes
        '
        Me.uteNotes.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance10.BackColor = System.Drawing.Color.White
        Appearance10.BorderColor = System.Drawing.Color.DarkGray
        Appearance10.FontData.Name = "Verdana"
        Appearance10.FontData.SizeInPoints = 10.0!
        Me.uteNotes.Appearance = Appearance10
        Me.uteNotes.BackColor = System.Drawing.Color.White
        Me.uteNotes.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.uteNotes.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.uteNotes.Location = New System.Drawing.Point(18, 256)
        Me.uteNotes.Multiline = True
        Me.uteNotes.Name = "uteNotes"
        Me.uteNotes.ReadOnly = True
        Me.uteNotes.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.uteNotes.Size = New System.Drawing.Size(395, 102)
        Me.uteNotes.TabIndex = 604
        Me.ttTimeSheet.SetToolTip(Me.uteNotes, "To add/modify Notes, click on Edit Notes")
        Me.uteNotes.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.uteNotes.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnNotes
        '
        Me.btnNotes.AutoSize = True
        Me.btnNotes.BackgroundImage = Global.TimeTracker.My.Resources.Resources.Notes2022
        Me.btnNotes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNotes.FlatAppearance.BorderSize = 0
        Me.btnNotes.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnNotes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.epTimesheet.SetIconAlignment(Me.btnNotes, System.Windows.Forms.ErrorIconAlignment.TopRight)
        Me.btnNotes.Location = New System.Drawing.Point(385, 223)
        Me.btnNotes.Name = "btnNotes"
        Me.btnNotes.Size = New System.Drawing.Size(27, 30)
        Me.btnNotes.TabIndex = 622
        Me.ttTimeSheet.SetToolTip(Me.btnNotes, "Edit Notes")
        Me.btnNotes.UseVisualStyleBackColor = True
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.Black
        Me.lblTotal.Location = New System.Drawing.Point(17, 392)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(96, 18)
        Me.lblTotal.TabIndex = 67
        Me.lblTotal.Text = "Total hrs   0"
        Me.lblTotal.TextAlign = System.Drawing.ContentAlignment.TopRight
        '
        'lblLeave
        '
        Me.lblLeave.BackColor = System.Drawing.Color.Transparent
        Me.lblLeave.ContextMenuStrip = Me.cmsLeaveDelete
        Me.lblLeave.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLeave.Location = New System.Drawing.Point(377, 422)
        Me.lblLeave.Name = "lblLeave"
        Me.lblLeave.Size = New System.Drawing.Size(50, 28)
        Me.lblLeave.TabIndex = 625
        Me.lblLeave.Text = "0"
        Me.lblLeave.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttTimeSheet.SetToolTip(Me.lblLeave, "Leave")
        Me.ttDayview.SetToolTip(Me.lblLeave, "Leave")
        '
        'cmsLeaveDelete
        '
        Me.cmsLeaveDelete.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiLvDelete})
        Me.cmsLeaveDelete.Name = "cmsLeaveDelete"
        Me.cmsLeaveDelete.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cmsLeaveDelete.ShowImageMargin = False
        Me.cmsLeaveDelete.Size = New System.Drawing.Size(83, 26)
        '
        'tsmiLvDelete
        '
        Me.tsmiLvDelete.Name = "tsmiLvDelete"
        Me.tsmiLvDelete.Size = New System.Drawing.Size(82, 22)
        Me.tsmiLvDelete.Text = "Delete"
        '
        'lblimgExpense
        '
        Me.lblimgExpense.BackColor = System.Drawing.Color.Transparent
        Me.lblimgExpense.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblimgExpense.Location = New System.Drawing.Point(325, 422)
        Me.lblimgExpense.Name = "lblimgExpense"
        Me.lblimgExpense.Size = New System.Drawing.Size(50, 28)
        Me.lblimgExpense.TabIndex = 623
        Me.lblimgExpense.Text = "0"
        Me.lblimgExpense.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttTimeSheet.SetToolTip(Me.lblimgExpense, "Expense")
        Me.ttDayview.SetToolTip(Me.lblimgExpense, "Expense")
        '
        'lblAtt
        '
        Me.lblAtt.BackColor = System.Drawing.Color.Transparent
        Me.lblAtt.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAtt.Location = New System.Drawing.Point(273, 422)
        Me.lblAtt.Name = "lblAtt"
        Me.lblAtt.Size = New System.Drawing.Size(50, 28)
        Me.lblAtt.TabIndex = 626
        Me.lblAtt.Text = "0"
        Me.lblAtt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttTimeSheet.SetToolTip(Me.lblAtt, "Attachment")
        Me.ttDayview.SetToolTip(Me.lblAtt, "Attachment")
        '
        'uebccAttachment
        '
        Me.uebccAttachment.Controls.Add(Me.btnMnuAttachment)
        Me.uebccAttachment.Controls.Add(Me.btnAddAtt)
        Me.uebccAttachment.Controls.Add(Me.grdAttachment)
        Me.uebccAttachment.Controls.Add(Me.btnViewAtt)
        Me.uebccAttachment.Controls.Add(Me.btnDelAtt)
        Me.uebccAttachment.Location = New System.Drawing.Point(-10000, -10000)
        Me.uebccAttachment.Name = "uebccAttachment"
        Me.uebccAttachment.Size = New System.Drawing.Size(441, 483)
        Me.uebccAttachment.TabIndex = 1
        Me.uebccAttachment.Visible = False
        '
        'btnMnuAttachment
        '
        Me.btnMnuAttachment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMnuAttachment.BackgroundImage = Global.TimeTracker.My.Resources.Resources.more2022
        Me.btnMnuAttachment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMnuAttachment.ContextMenuStrip = Me.cmsAttachment
        Me.btnMnuAttachment.FlatAppearance.BorderSize = 0
        Me.btnMnuAttachment.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnMnuAttachment.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMnuAttachment.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMnuAttachment.ForeColor = System.Drawing.Color.Black
        Me.btnMnuAttachment.Location = New System.Drawing.Point(395, 1)
        Me.btnMnuAttachment.Name = "btnMnuAttachment"
        Me.btnMnuAttachment.Size = New System.Drawing.Size(24, 24)
        Me.btnMnuAttachment.TabIndex = 628
        Me.btnMnuAttachment.UseVisualStyleBackColor = True
        '
        'cmsAttachment
        '
        Me.cmsAttachment.BackColor = System.Drawing.Color.White
        Me.cmsAttachment.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAttachmentView, Me.tsmiAttachmentAdd, Me.tsmiAttachmentDelete})
        Me.cmsAttachment.Name = "cmsProduct"
        Me.cmsAttachment.Size = New System.Drawing.Size(111, 70)
        '
        'tsmiAttachmentView
        '
        Me.tsmiAttachmentView.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiAttachmentView.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiAttachmentView.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiAttachmentView.Name = "tsmiAttachmentView"
        Me.tsmiAttachmentView.Size = New System.Drawing.Size(110, 22)
        Me.tsmiAttachmentView.Text = "View"
        Me.tsmiAttachmentView.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiAttachmentAdd
        '
        Me.tsmiAttachmentAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiAttachmentAdd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiAttachmentAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiAttachmentAdd.Name = "tsmiAttachmentAdd"
        Me.tsmiAttachmentAdd.Size = New System.Drawing.Size(110, 22)
        Me.tsmiAttachmentAdd.Text = "Add"
        Me.tsmiAttachmentAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiAttachmentDelete
        '
        Me.tsmiAttachmentDelete.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmiAttachmentDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiAttachmentDelete.Name = "tsmiAttachmentDelete"
        Me.tsmiAttachmentDelete.Size = New System.Drawing.Size(110, 22)
        Me.tsmiAttachmentDelete.Text = "Delete"
        '
        'btnAddAtt
        '
        Me.btnAddAtt.BackgroundImage = Global.TimeTracker.My.Resources.Resources.add
        Me.btnAddAtt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddAtt.FlatAppearance.BorderSize = 0
        Me.btnAddAtt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnAddAtt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddAtt.Location = New System.Drawing.Point(316, 3)
        Me.btnAddAtt.Name = "btnAddAtt"
        Me.btnAddAtt.Size = New System.Drawing.Size(20, 20)
        Me.btnAddAtt.TabIndex = 625
        Me.ttTimeSheet.SetToolTip(Me.btnAddAtt, "Add Attachment")
        Me.btnAddAtt.UseVisualStyleBackColor = True
        Me.btnAddAtt.Visible = False
        '
        'grdAttachment
        '
        Me.grdAttachment.AllowUserToAddRows = False
        Me.grdAttachment.AllowUserToDeleteRows = False
        Me.grdAttachment.AllowUserToResizeRows = False
        Me.grdAttachment.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdAttachment.BackgroundColor = System.Drawing.Color.White
        Me.grdAttachment.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdAttachment.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdAttachment.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle48.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle48.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle48.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle48.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle48.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle48.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdAttachment.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle48
        Me.grdAttachment.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdAttachment.EnableHeadersVisualStyles = False
        Me.grdAttachment.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdAttachment.Location = New System.Drawing.Point(20, 29)
        Me.grdAttachment.MultiSelect = False
        Me.grdAttachment.Name = "grdAttachment"
        Me.grdAttachment.ReadOnly = True
        DataGridViewCellStyle49.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdAttachment.RowHeadersDefaultCellStyle = DataGridViewCellStyle49
        Me.grdAttachment.RowHeadersVisible = False
        DataGridViewCellStyle50.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle50.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle50.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle50.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle50.SelectionForeColor = System.Drawing.Color.Black
        Me.grdAttachment.RowsDefaultCellStyle = DataGridViewCellStyle50
        Me.grdAttachment.RowTemplate.Height = 20
        Me.grdAttachment.RowTemplate.ReadOnly = True
        Me.grdAttachment.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdAttachment.Size = New System.Drawing.Size(399, 438)
        Me.grdAttachment.StandardTab = True
        Me.grdAttachment.TabIndex = 624
        '
        'btnViewAtt
        '
        Me.btnViewAtt.BackgroundImage = CType(resources.GetObject("btnViewAtt.BackgroundImage"), System.Drawing.Image)
        Me.btnViewAtt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnViewAtt.FlatAppearance.BorderSize = 0
        Me.btnViewAtt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnViewAtt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnViewAtt.Location = New System.Drawing.Point(285, 3)
        Me.btnViewAtt.Name = "btnViewAtt"
        Me.btnViewAtt.Size = New System.Drawing.Size(25, 20)
        Me.btnViewAtt.TabIndex = 623
        Me.ttTimeSheet.SetToolTip(Me.btnViewAtt, "View Attachment")
        Me.btnViewAtt.UseVisualStyleBackColor = True
        Me.btnViewAtt.Visible = False
        '
        'btnDelAtt
        '
        Me.btnDelAtt.BackgroundImage = Global.TimeTracker.My.Resources.Resources.trash_bin
        Me.btnDelAtt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDelAtt.FlatAppearance.BorderSize = 0
        Me.btnDelAtt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnDelAtt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelAtt.Location = New System.Drawing.Point(342, 3)
        Me.btnDelAtt.Name = "btnDelAtt"
        Me.btnDelAtt.Size = New System.Drawing.Size(17, 20)
        Me.btnDelAtt.TabIndex = 627
        Me.ttTimeSheet.SetToolTip(Me.btnDelAtt, "Delete Attachment")
        Me.btnDelAtt.UseVisualStyleBackColor = True
        Me.btnDelAtt.Visible = False
        '
        'uebccLink
        '
        Me.uebccLink.Controls.Add(Me.btnMnuLink)
        Me.uebccLink.Controls.Add(Me.btnAddLink)
        Me.uebccLink.Controls.Add(Me.grdLink)
        Me.uebccLink.Controls.Add(Me.btnDeleteLink)
        Me.uebccLink.Controls.Add(Me.btnView)
        Me.uebccLink.Location = New System.Drawing.Point(-10000, -10000)
        Me.uebccLink.Name = "uebccLink"
        Me.uebccLink.Size = New System.Drawing.Size(441, 483)
        Me.uebccLink.TabIndex = 6
        Me.uebccLink.Visible = False
        '
        'btnMnuLink
        '
        Me.btnMnuLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMnuLink.BackgroundImage = Global.TimeTracker.My.Resources.Resources.more2022
        Me.btnMnuLink.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMnuLink.ContextMenuStrip = Me.cmsLink
        Me.btnMnuLink.FlatAppearance.BorderSize = 0
        Me.btnMnuLink.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnMnuLink.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMnuLink.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMnuLink.ForeColor = System.Drawing.Color.Black
        Me.btnMnuLink.Location = New System.Drawing.Point(386, 11)
        Me.btnMnuLink.Name = "btnMnuLink"
        Me.btnMnuLink.Size = New System.Drawing.Size(24, 24)
        Me.btnMnuLink.TabIndex = 629
        Me.btnMnuLink.UseVisualStyleBackColor = True
        '
        'btnAddLink
        '
        Me.btnAddLink.BackgroundImage = Global.TimeTracker.My.Resources.Resources.add
        Me.btnAddLink.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddLink.FlatAppearance.BorderSize = 0
        Me.btnAddLink.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnAddLink.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddLink.Location = New System.Drawing.Point(328, 12)
        Me.btnAddLink.Name = "btnAddLink"
        Me.btnAddLink.Size = New System.Drawing.Size(20, 20)
        Me.btnAddLink.TabIndex = 615
        Me.ttTimeSheet.SetToolTip(Me.btnAddLink, "Add Link")
        Me.btnAddLink.UseVisualStyleBackColor = True
        Me.btnAddLink.Visible = False
        '
        'grdLink
        '
        Me.grdLink.AllowUserToAddRows = False
        Me.grdLink.AllowUserToDeleteRows = False
        Me.grdLink.AllowUserToResizeRows = False
        Me.grdLink.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdLink.BackgroundColor = System.Drawing.Color.White
        Me.grdLink.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdLink.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdLink.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle76.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle76.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle76.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle76.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle76.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle76.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdLink.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle76
        Me.grdLink.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdLink.EnableHeadersVisualStyles = False
        Me.grdLink.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdLink.Location = New System.Drawing.Point(20, 38)
        Me.grdLink.MultiSelect = False
        Me.grdLink.Name = "grdLink"
        Me.grdLink.ReadOnly = True
        DataGridViewCellStyle77.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdLink.RowHeadersDefaultCellStyle = DataGridViewCellStyle77
        Me.grdLink.RowHeadersVisible = False
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle32.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.Color.Black
        Me.grdLink.RowsDefaultCellStyle = DataGridViewCellStyle32
        Me.grdLink.RowTemplate.Height = 20
        Me.grdLink.RowTemplate.ReadOnly = True
        Me.grdLink.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdLink.Size = New System.Drawing.Size(392, 422)
        Me.grdLink.StandardTab = True
        Me.grdLink.TabIndex = 614
        '
        'btnDeleteLink
        '
        Me.btnDeleteLink.BackgroundImage = Global.TimeTracker.My.Resources.Resources.trash_bin
        Me.btnDeleteLink.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDeleteLink.FlatAppearance.BorderSize = 0
        Me.btnDeleteLink.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnDeleteLink.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteLink.Location = New System.Drawing.Point(354, 12)
        Me.btnDeleteLink.Name = "btnDeleteLink"
        Me.btnDeleteLink.Size = New System.Drawing.Size(17, 20)
        Me.btnDeleteLink.TabIndex = 617
        Me.ttTimeSheet.SetToolTip(Me.btnDeleteLink, "Delete Link")
        Me.btnDeleteLink.UseVisualStyleBackColor = True
        Me.btnDeleteLink.Visible = False
        '
        'btnView
        '
        Me.btnView.BackgroundImage = CType(resources.GetObject("btnView.BackgroundImage"), System.Drawing.Image)
        Me.btnView.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnView.FlatAppearance.BorderSize = 0
        Me.btnView.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnView.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnView.Location = New System.Drawing.Point(297, 12)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(25, 20)
        Me.btnView.TabIndex = 613
        Me.ttTimeSheet.SetToolTip(Me.btnView, "View Link")
        Me.btnView.UseVisualStyleBackColor = True
        Me.btnView.Visible = False
        '
        'uebccFTP
        '
        Me.uebccFTP.Controls.Add(Me.btnMnuFTP)
        Me.uebccFTP.Controls.Add(Me.btnAddFTP)
        Me.uebccFTP.Controls.Add(Me.grdFTP)
        Me.uebccFTP.Controls.Add(Me.btnViewFTP)
        Me.uebccFTP.Controls.Add(Me.btnDeleteFTP)
        Me.uebccFTP.Location = New System.Drawing.Point(-10000, -10000)
        Me.uebccFTP.Name = "uebccFTP"
        Me.uebccFTP.Size = New System.Drawing.Size(441, 483)
        Me.uebccFTP.TabIndex = 5
        Me.uebccFTP.Visible = False
        '
        'btnMnuFTP
        '
        Me.btnMnuFTP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMnuFTP.BackgroundImage = Global.TimeTracker.My.Resources.Resources.more2022
        Me.btnMnuFTP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMnuFTP.ContextMenuStrip = Me.cmsFTP
        Me.btnMnuFTP.FlatAppearance.BorderSize = 0
        Me.btnMnuFTP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnMnuFTP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMnuFTP.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMnuFTP.ForeColor = System.Drawing.Color.Black
        Me.btnMnuFTP.Location = New System.Drawing.Point(392, 3)
        Me.btnMnuFTP.Name = "btnMnuFTP"
        Me.btnMnuFTP.Size = New System.Drawing.Size(24, 24)
        Me.btnMnuFTP.TabIndex = 633
        Me.btnMnuFTP.UseVisualStyleBackColor = True
        '
        'btnAddFTP
        '
        Me.btnAddFTP.BackgroundImage = Global.TimeTracker.My.Resources.Resources.add
        Me.btnAddFTP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddFTP.FlatAppearance.BorderSize = 0
        Me.btnAddFTP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnAddFTP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddFTP.Location = New System.Drawing.Point(324, 3)
        Me.btnAddFTP.Name = "btnAddFTP"
        Me.btnAddFTP.Size = New System.Drawing.Size(20, 20)
        Me.btnAddFTP.TabIndex = 630
        Me.ttTimeSheet.SetToolTip(Me.btnAddFTP, "Add Attachment (S)")
        Me.btnAddFTP.UseVisualStyleBackColor = True
        Me.btnAddFTP.Visible = False
        '
        'grdFTP
        '
        Me.grdFTP.AllowUserToAddRows = False
        Me.grdFTP.AllowUserToDeleteRows = False
        Me.grdFTP.AllowUserToResizeRows = False
        Me.grdFTP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdFTP.BackgroundColor = System.Drawing.Color.White
        Me.grdFTP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdFTP.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdFTP.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle78.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle78.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle78.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle78.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle78.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle78.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdFTP.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle78
        Me.grdFTP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdFTP.EnableHeadersVisualStyles = False
        Me.grdFTP.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdFTP.Location = New System.Drawing.Point(20, 29)
        Me.grdFTP.MultiSelect = False
        Me.grdFTP.Name = "grdFTP"
        Me.grdFTP.ReadOnly = True
        DataGridViewCellStyle79.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdFTP.RowHeadersDefaultCellStyle = DataGridViewCellStyle79
        Me.grdFTP.RowHeadersVisible = False
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle33.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle33.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.Color.Black
        Me.grdFTP.RowsDefaultCellStyle = DataGridViewCellStyle33
        Me.grdFTP.RowTemplate.Height = 20
        Me.grdFTP.RowTemplate.ReadOnly = True
        Me.grdFTP.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdFTP.Size = New System.Drawing.Size(399, 439)
        Me.grdFTP.StandardTab = True
        Me.grdFTP.TabIndex = 629
        '
        'btnViewFTP
        '
        Me.btnViewFTP.BackgroundImage = CType(resources.GetObject("btnViewFTP.BackgroundImage"), System.Drawing.Image)
        Me.btnViewFTP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnViewFTP.FlatAppearance.BorderSize = 0
        Me.btnViewFTP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnViewFTP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnViewFTP.Location = New System.Drawing.Point(293, 3)
        Me.btnViewFTP.Name = "btnViewFTP"
        Me.btnViewFTP.Size = New System.Drawing.Size(25, 20)
        Me.btnViewFTP.TabIndex = 628
        Me.ttTimeSheet.SetToolTip(Me.btnViewFTP, "View Attachment (S)")
        Me.btnViewFTP.UseVisualStyleBackColor = True
        Me.btnViewFTP.Visible = False
        '
        'btnDeleteFTP
        '
        Me.btnDeleteFTP.BackgroundImage = Global.TimeTracker.My.Resources.Resources.trash_bin
        Me.btnDeleteFTP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDeleteFTP.FlatAppearance.BorderSize = 0
        Me.btnDeleteFTP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnDeleteFTP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteFTP.Location = New System.Drawing.Point(352, 3)
        Me.btnDeleteFTP.Name = "btnDeleteFTP"
        Me.btnDeleteFTP.Size = New System.Drawing.Size(17, 20)
        Me.btnDeleteFTP.TabIndex = 632
        Me.ttTimeSheet.SetToolTip(Me.btnDeleteFTP, "Delete Attachment (S)")
        Me.btnDeleteFTP.UseVisualStyleBackColor = True
        Me.btnDeleteFTP.Visible = False
        '
        'uebccOTReason
        '
        Me.uebccOTReason.Controls.Add(Me.btnMnuOTreason)
        Me.uebccOTReason.Controls.Add(Me.btnDeleteOTRsn)
        Me.uebccOTReason.Controls.Add(Me.grdOTReason)
        Me.uebccOTReason.Controls.Add(Me.btnEditOTRsn)
        Me.uebccOTReason.Location = New System.Drawing.Point(-10000, -10000)
        Me.uebccOTReason.Name = "uebccOTReason"
        Me.uebccOTReason.Size = New System.Drawing.Size(441, 483)
        Me.uebccOTReason.TabIndex = 4
        Me.uebccOTReason.Visible = False
        '
        'btnMnuOTreason
        '
        Me.btnMnuOTreason.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMnuOTreason.BackgroundImage = Global.TimeTracker.My.Resources.Resources.more2022
        Me.btnMnuOTreason.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMnuOTreason.ContextMenuStrip = Me.cmsOTReason
        Me.btnMnuOTreason.FlatAppearance.BorderSize = 0
        Me.btnMnuOTreason.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnMnuOTreason.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMnuOTreason.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMnuOTreason.ForeColor = System.Drawing.Color.Black
        Me.btnMnuOTreason.Location = New System.Drawing.Point(411, 6)
        Me.btnMnuOTreason.Name = "btnMnuOTreason"
        Me.btnMnuOTreason.Size = New System.Drawing.Size(24, 24)
        Me.btnMnuOTreason.TabIndex = 634
        Me.btnMnuOTreason.UseVisualStyleBackColor = True
        '
        'btnDeleteOTRsn
        '
        Me.btnDeleteOTRsn.BackgroundImage = Global.TimeTracker.My.Resources.Resources.trash_bin
        Me.btnDeleteOTRsn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDeleteOTRsn.FlatAppearance.BorderSize = 0
        Me.btnDeleteOTRsn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnDeleteOTRsn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteOTRsn.Location = New System.Drawing.Point(319, 6)
        Me.btnDeleteOTRsn.Name = "btnDeleteOTRsn"
        Me.btnDeleteOTRsn.Size = New System.Drawing.Size(17, 20)
        Me.btnDeleteOTRsn.TabIndex = 623
        Me.ttTimeSheet.SetToolTip(Me.btnDeleteOTRsn, "Delete")
        Me.btnDeleteOTRsn.UseVisualStyleBackColor = True
        Me.btnDeleteOTRsn.Visible = False
        '
        'grdOTReason
        '
        Me.grdOTReason.AllowUserToAddRows = False
        Me.grdOTReason.AllowUserToDeleteRows = False
        Me.grdOTReason.AllowUserToResizeRows = False
        Me.grdOTReason.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdOTReason.BackgroundColor = System.Drawing.Color.White
        Me.grdOTReason.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdOTReason.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdOTReason.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle80.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle80.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle80.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle80.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle80.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle80.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdOTReason.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle80
        Me.grdOTReason.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdOTReason.EnableHeadersVisualStyles = False
        Me.grdOTReason.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdOTReason.Location = New System.Drawing.Point(7, 32)
        Me.grdOTReason.MultiSelect = False
        Me.grdOTReason.Name = "grdOTReason"
        Me.grdOTReason.ReadOnly = True
        DataGridViewCellStyle81.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdOTReason.RowHeadersDefaultCellStyle = DataGridViewCellStyle81
        Me.grdOTReason.RowHeadersVisible = False
        DataGridViewCellStyle87.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle87.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle87.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle87.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle87.SelectionForeColor = System.Drawing.Color.Black
        Me.grdOTReason.RowsDefaultCellStyle = DataGridViewCellStyle87
        Me.grdOTReason.RowTemplate.Height = 20
        Me.grdOTReason.RowTemplate.ReadOnly = True
        Me.grdOTReason.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdOTReason.Size = New System.Drawing.Size(428, 439)
        Me.grdOTReason.StandardTab = True
        Me.grdOTReason.TabIndex = 606
        '
        'btnEditOTRsn
        '
        Me.btnEditOTRsn.BackgroundImage = Global.TimeTracker.My.Resources.Resources.edit
        Me.btnEditOTRsn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEditOTRsn.FlatAppearance.BorderSize = 0
        Me.btnEditOTRsn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnEditOTRsn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEditOTRsn.Location = New System.Drawing.Point(293, 5)
        Me.btnEditOTRsn.Name = "btnEditOTRsn"
        Me.btnEditOTRsn.Size = New System.Drawing.Size(20, 20)
        Me.btnEditOTRsn.TabIndex = 622
        Me.ttTimeSheet.SetToolTip(Me.btnEditOTRsn, "Edit")
        Me.btnEditOTRsn.UseVisualStyleBackColor = True
        Me.btnEditOTRsn.Visible = False
        '
        'uebccExpense
        '
        Me.uebccExpense.Controls.Add(Me.grdExpense)
        Me.uebccExpense.Controls.Add(Me.lblExpStatus)
        Me.uebccExpense.Location = New System.Drawing.Point(-10000, -10000)
        Me.uebccExpense.Name = "uebccExpense"
        Me.uebccExpense.Size = New System.Drawing.Size(441, 501)
        Me.uebccExpense.TabIndex = 3
        Me.uebccExpense.Visible = False
        '
        'grdExpense
        '
        Me.grdExpense.AllowUserToAddRows = False
        Me.grdExpense.AllowUserToDeleteRows = False
        Me.grdExpense.AllowUserToResizeRows = False
        Me.grdExpense.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdExpense.BackgroundColor = System.Drawing.Color.White
        Me.grdExpense.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdExpense.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdExpense.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle82.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle82.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle82.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle82.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle82.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle82.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdExpense.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle82
        Me.grdExpense.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdExpense.EnableHeadersVisualStyles = False
        Me.grdExpense.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdExpense.Location = New System.Drawing.Point(16, 32)
        Me.grdExpense.MultiSelect = False
        Me.grdExpense.Name = "grdExpense"
        Me.grdExpense.ReadOnly = True
        DataGridViewCellStyle83.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdExpense.RowHeadersDefaultCellStyle = DataGridViewCellStyle83
        Me.grdExpense.RowHeadersVisible = False
        DataGridViewCellStyle94.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle94.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle94.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle94.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle94.SelectionForeColor = System.Drawing.Color.Black
        Me.grdExpense.RowsDefaultCellStyle = DataGridViewCellStyle94
        Me.grdExpense.RowTemplate.Height = 18
        Me.grdExpense.RowTemplate.ReadOnly = True
        Me.grdExpense.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdExpense.Size = New System.Drawing.Size(406, 448)
        Me.grdExpense.StandardTab = True
        Me.grdExpense.TabIndex = 606
        '
        'lblExpStatus
        '
        Me.lblExpStatus.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblExpStatus.ForeColor = System.Drawing.Color.Maroon
        Me.lblExpStatus.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblExpStatus.Location = New System.Drawing.Point(151, 4)
        Me.lblExpStatus.Name = "lblExpStatus"
        Me.lblExpStatus.Size = New System.Drawing.Size(136, 20)
        Me.lblExpStatus.TabIndex = 627
        Me.lblExpStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblExpStatus.Visible = False
        '
        'uebccSummary
        '
        Me.uebccSummary.Controls.Add(Me.lbltaskSummary)
        Me.uebccSummary.Controls.Add(Me.lblProjectSummary)
        Me.uebccSummary.Controls.Add(Me.grdProjectSummary)
        Me.uebccSummary.Controls.Add(Me.grdTaskSummary)
        Me.uebccSummary.Location = New System.Drawing.Point(-10000, -10000)
        Me.uebccSummary.Name = "uebccSummary"
        Me.uebccSummary.Size = New System.Drawing.Size(441, 501)
        Me.uebccSummary.TabIndex = 2
        Me.uebccSummary.Visible = False
        '
        'lbltaskSummary
        '
        Me.lbltaskSummary.BackColor = System.Drawing.Color.Transparent
        Me.lbltaskSummary.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltaskSummary.ForeColor = System.Drawing.Color.DimGray
        Me.lbltaskSummary.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbltaskSummary.Location = New System.Drawing.Point(18, 248)
        Me.lbltaskSummary.Name = "lbltaskSummary"
        Me.lbltaskSummary.Size = New System.Drawing.Size(109, 20)
        Me.lbltaskSummary.TabIndex = 639
        Me.lbltaskSummary.Text = "Task Summary"
        '
        'lblProjectSummary
        '
        Me.lblProjectSummary.BackColor = System.Drawing.Color.Transparent
        Me.lblProjectSummary.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjectSummary.ForeColor = System.Drawing.Color.DimGray
        Me.lblProjectSummary.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblProjectSummary.Location = New System.Drawing.Point(16, 25)
        Me.lblProjectSummary.Name = "lblProjectSummary"
        Me.lblProjectSummary.Size = New System.Drawing.Size(109, 20)
        Me.lblProjectSummary.TabIndex = 638
        Me.lblProjectSummary.Text = "Project Summary"
        '
        'grdProjectSummary
        '
        Me.grdProjectSummary.AllowUserToAddRows = False
        Me.grdProjectSummary.AllowUserToDeleteRows = False
        Me.grdProjectSummary.AllowUserToResizeRows = False
        Me.grdProjectSummary.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdProjectSummary.BackgroundColor = System.Drawing.Color.White
        Me.grdProjectSummary.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdProjectSummary.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdProjectSummary.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle95.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle95.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle95.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle95.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle95.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle95.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdProjectSummary.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle95
        Me.grdProjectSummary.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdProjectSummary.EnableHeadersVisualStyles = False
        Me.grdProjectSummary.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdProjectSummary.Location = New System.Drawing.Point(17, 48)
        Me.grdProjectSummary.Name = "grdProjectSummary"
        Me.grdProjectSummary.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle96.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdProjectSummary.RowHeadersDefaultCellStyle = DataGridViewCellStyle96
        Me.grdProjectSummary.RowHeadersVisible = False
        DataGridViewCellStyle89.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle89.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle89.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle89.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle89.SelectionForeColor = System.Drawing.Color.Black
        Me.grdProjectSummary.RowsDefaultCellStyle = DataGridViewCellStyle89
        Me.grdProjectSummary.RowTemplate.Height = 20
        Me.grdProjectSummary.RowTemplate.ReadOnly = True
        Me.grdProjectSummary.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdProjectSummary.Size = New System.Drawing.Size(405, 177)
        Me.grdProjectSummary.StandardTab = True
        Me.grdProjectSummary.TabIndex = 63
        '
        'grdTaskSummary
        '
        Me.grdTaskSummary.AllowUserToAddRows = False
        Me.grdTaskSummary.AllowUserToDeleteRows = False
        Me.grdTaskSummary.AllowUserToResizeRows = False
        Me.grdTaskSummary.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdTaskSummary.BackgroundColor = System.Drawing.Color.White
        Me.grdTaskSummary.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdTaskSummary.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdTaskSummary.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle107.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle107.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle107.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle107.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle107.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle107.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdTaskSummary.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle107
        Me.grdTaskSummary.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdTaskSummary.EnableHeadersVisualStyles = False
        Me.grdTaskSummary.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdTaskSummary.Location = New System.Drawing.Point(17, 271)
        Me.grdTaskSummary.Name = "grdTaskSummary"
        Me.grdTaskSummary.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle108.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdTaskSummary.RowHeadersDefaultCellStyle = DataGridViewCellStyle108
        Me.grdTaskSummary.RowHeadersVisible = False
        DataGridViewCellStyle92.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle92.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle92.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle92.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle92.SelectionForeColor = System.Drawing.Color.Black
        Me.grdTaskSummary.RowsDefaultCellStyle = DataGridViewCellStyle92
        Me.grdTaskSummary.RowTemplate.Height = 20
        Me.grdTaskSummary.RowTemplate.ReadOnly = True
        Me.grdTaskSummary.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdTaskSummary.Size = New System.Drawing.Size(405, 219)
        Me.grdTaskSummary.TabIndex = 64
        '
        'uebMyTimesheet
        '
        Me.uebMyTimesheet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.FontData.SizeInPoints = 10.0!
        Appearance7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.uebMyTimesheet.Appearance = Appearance7
        Me.uebMyTimesheet.Controls.Add(Me.uebccGeneral)
        Me.uebMyTimesheet.Controls.Add(Me.uebccAttachment)
        Me.uebMyTimesheet.Controls.Add(Me.uebccSummary)
        Me.uebMyTimesheet.Controls.Add(Me.uebccExpense)
        Me.uebMyTimesheet.Controls.Add(Me.uebccOTReason)
        Me.uebMyTimesheet.Controls.Add(Me.uebccFTP)
        Me.uebMyTimesheet.Controls.Add(Me.uebccLink)
        UltraExplorerBarGroup1.Container = Me.uebccGeneral
        UltraExplorerBarGroup1.Text = "General"
        UltraExplorerBarGroup2.Container = Me.uebccAttachment
        UltraExplorerBarGroup2.Text = "Attachment"
        UltraExplorerBarGroup3.Container = Me.uebccLink
        UltraExplorerBarGroup3.Expanded = False
        UltraExplorerBarGroup3.Text = "Link"
        UltraExplorerBarGroup4.Container = Me.uebccFTP
        UltraExplorerBarGroup4.Text = "Attachment (S)"
        UltraExplorerBarGroup5.Container = Me.uebccOTReason
        UltraExplorerBarGroup5.Text = "OT Reason"
        UltraExplorerBarGroup6.Container = Me.uebccExpense
        UltraExplorerBarGroup6.Text = "Expense"
        UltraExplorerBarGroup7.Container = Me.uebccSummary
        UltraExplorerBarGroup7.Expanded = False
        UltraExplorerBarGroup7.Text = "Summary"
        Me.uebMyTimesheet.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3, UltraExplorerBarGroup4, UltraExplorerBarGroup5, UltraExplorerBarGroup6, UltraExplorerBarGroup7})
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance1.ForeColor = System.Drawing.Color.White
        Me.uebMyTimesheet.GroupSettings.AppearancesSmall.ActiveAppearance = Appearance1
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.uebMyTimesheet.GroupSettings.AppearancesSmall.Appearance = Appearance3
        Appearance21.BackColor = System.Drawing.Color.White
        Appearance21.BackColor2 = System.Drawing.Color.White
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance21.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.FontData.Name = "Verdana"
        Appearance21.FontData.SizeInPoints = 10.0!
        Appearance21.ForeColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance21.TextHAlignAsString = "Left"
        Me.uebMyTimesheet.GroupSettings.AppearancesSmall.HeaderAppearance = Appearance21
        Appearance24.ForeColor = System.Drawing.Color.Black
        Me.uebMyTimesheet.GroupSettings.AppearancesSmall.HeaderHotTrackAppearance = Appearance24
        Appearance25.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.uebMyTimesheet.GroupSettings.AppearancesSmall.HotTrackAppearance = Appearance25
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance22.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance22.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance22.ForeColor = System.Drawing.Color.White
        Me.uebMyTimesheet.GroupSettings.AppearancesSmall.SelectedHeaderAppearance = Appearance22
        Me.uebMyTimesheet.GroupSettings.HeaderButtonStyle = Infragistics.Win.UIElementButtonStyle.ButtonSoft
        Me.uebMyTimesheet.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ListView
        Me.uebMyTimesheet.Location = New System.Drawing.Point(575, 54)
        Me.uebMyTimesheet.Name = "uebMyTimesheet"
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.BackColor2 = System.Drawing.Color.Silver
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.uebMyTimesheet.NavigationOverflowButtonAreaAppearance = Appearance6
        Appearance39.BackColor = System.Drawing.Color.White
        Appearance39.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.uebMyTimesheet.NavigationSplitterAppearance = Appearance39
        Me.uebMyTimesheet.ShowDefaultContextMenu = False
        Me.uebMyTimesheet.Size = New System.Drawing.Size(453, 688)
        Me.uebMyTimesheet.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.ExplorerBar
        Me.uebMyTimesheet.TabIndex = 627
        '
        'lblHoliday
        '
        Me.lblHoliday.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHoliday.BackColor = System.Drawing.Color.Transparent
        Me.lblHoliday.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHoliday.ForeColor = System.Drawing.Color.DimGray
        Me.lblHoliday.Location = New System.Drawing.Point(120, 118)
        Me.lblHoliday.Name = "lblHoliday"
        Me.lblHoliday.Size = New System.Drawing.Size(432, 30)
        Me.lblHoliday.TabIndex = 660
        Me.lblHoliday.Text = "Holiday"
        Me.lblHoliday.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblHoliday.Visible = False
        '
        'lblLeaveDisplay
        '
        Me.lblLeaveDisplay.BackColor = System.Drawing.Color.Transparent
        Me.lblLeaveDisplay.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeaveDisplay.ForeColor = System.Drawing.Color.DarkSeaGreen
        Me.lblLeaveDisplay.Location = New System.Drawing.Point(591, 4)
        Me.lblLeaveDisplay.Name = "lblLeaveDisplay"
        Me.lblLeaveDisplay.Size = New System.Drawing.Size(183, 30)
        Me.lblLeaveDisplay.TabIndex = 661
        Me.lblLeaveDisplay.Text = " Leave"
        Me.lblLeaveDisplay.Visible = False
        '
        'lblDateRange
        '
        Me.lblDateRange.BackColor = System.Drawing.Color.Gray
        Me.lblDateRange.Font = New System.Drawing.Font("Tahoma", 14.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDateRange.ForeColor = System.Drawing.Color.White
        Me.lblDateRange.Location = New System.Drawing.Point(471, 1)
        Me.lblDateRange.Name = "lblDateRange"
        Me.lblDateRange.Size = New System.Drawing.Size(162, 33)
        Me.lblDateRange.TabIndex = 659
        Me.lblDateRange.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.lblDateRange.Visible = False
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.tssNew, Me.btnSave, Me.tssSave, Me.tsbAdd, Me.tssAdd, Me.tsbEdit, Me.tssEdit, Me.tsbDelete, Me.tssDelete, Me.btnClose, Me.tsptitle, Me.tsbQukLnk})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(1028, 54)
        Me.TlStrip.TabIndex = 13
        '
        'btnNew
        '
        Me.btnNew.Image = Global.TimeTracker.My.Resources.Resources.New2022
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnNew.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnNew.Size = New System.Drawing.Size(56, 42)
        Me.btnNew.Text = "New"
        Me.btnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnNew.Visible = False
        '
        'tssNew
        '
        Me.tssNew.Name = "tssNew"
        Me.tssNew.Size = New System.Drawing.Size(6, 44)
        Me.tssNew.Visible = False
        '
        'btnSave
        '
        Me.btnSave.Image = Global.TimeTracker.My.Resources.Resources.Save2022
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnSave.Size = New System.Drawing.Size(57, 42)
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSave.Visible = False
        '
        'tssSave
        '
        Me.tssSave.Name = "tssSave"
        Me.tssSave.Size = New System.Drawing.Size(6, 44)
        Me.tssSave.Visible = False
        '
        'tsbAdd
        '
        Me.tsbAdd.Image = Global.TimeTracker.My.Resources.Resources.New2022
        Me.tsbAdd.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbAdd.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsbAdd.Name = "tsbAdd"
        Me.tsbAdd.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbAdd.Size = New System.Drawing.Size(53, 42)
        Me.tsbAdd.Text = "Add"
        Me.tsbAdd.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tssAdd
        '
        Me.tssAdd.Name = "tssAdd"
        Me.tssAdd.Size = New System.Drawing.Size(6, 44)
        '
        'tsbEdit
        '
        Me.tsbEdit.Image = Global.TimeTracker.My.Resources.Resources.Edit2022
        Me.tsbEdit.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbEdit.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsbEdit.Name = "tsbEdit"
        Me.tsbEdit.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbEdit.Size = New System.Drawing.Size(52, 42)
        Me.tsbEdit.Text = "Edit"
        Me.tsbEdit.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tssEdit
        '
        Me.tssEdit.Name = "tssEdit"
        Me.tssEdit.Size = New System.Drawing.Size(6, 44)
        '
        'tsbDelete
        '
        Me.tsbDelete.Image = Global.TimeTracker.My.Resources.Resources.Delete2022
        Me.tsbDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbDelete.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsbDelete.Name = "tsbDelete"
        Me.tsbDelete.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbDelete.Size = New System.Drawing.Size(67, 42)
        Me.tsbDelete.Text = "Delete"
        Me.tsbDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tssDelete
        '
        Me.tssDelete.Name = "tssDelete"
        Me.tssDelete.Size = New System.Drawing.Size(6, 44)
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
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
        'tsptitle
        '
        Me.tsptitle.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsptitle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsptitle.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.tsptitle.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsptitle.Name = "tsptitle"
        Me.tsptitle.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tsptitle.Size = New System.Drawing.Size(119, 42)
        Me.tsptitle.Text = "My TimeSheet"
        '
        'tsbQukLnk
        '
        Me.tsbQukLnk.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiTimesheetQlnk, Me.tsmiExpQl, Me.tsmiQlLeave})
        Me.tsbQukLnk.Image = Global.TimeTracker.My.Resources.Resources.SmartReport2022
        Me.tsbQukLnk.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbQukLnk.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.tsbQukLnk.Name = "tsbQukLnk"
        Me.tsbQukLnk.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbQukLnk.Size = New System.Drawing.Size(95, 40)
        Me.tsbQukLnk.Text = "Quick Link"
        Me.tsbQukLnk.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbQukLnk.ToolTipText = "Smart Report (Ctrl S)"
        '
        'tsmiTimesheetQlnk
        '
        Me.tsmiTimesheetQlnk.BackColor = System.Drawing.Color.White
        Me.tsmiTimesheetQlnk.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiQlSubmit, Me.tsmiQlCheckStatus})
        Me.tsmiTimesheetQlnk.Name = "tsmiTimesheetQlnk"
        Me.tsmiTimesheetQlnk.Size = New System.Drawing.Size(132, 22)
        Me.tsmiTimesheetQlnk.Text = "Timesheet"
        '
        'tsmiQlSubmit
        '
        Me.tsmiQlSubmit.Name = "tsmiQlSubmit"
        Me.tsmiQlSubmit.Size = New System.Drawing.Size(146, 22)
        Me.tsmiQlSubmit.Text = "Submit"
        '
        'tsmiQlCheckStatus
        '
        Me.tsmiQlCheckStatus.Name = "tsmiQlCheckStatus"
        Me.tsmiQlCheckStatus.Size = New System.Drawing.Size(146, 22)
        Me.tsmiQlCheckStatus.Text = "Check Status"
        '
        'tsmiExpQl
        '
        Me.tsmiExpQl.BackColor = System.Drawing.Color.White
        Me.tsmiExpQl.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiQlExpDet})
        Me.tsmiExpQl.Name = "tsmiExpQl"
        Me.tsmiExpQl.Size = New System.Drawing.Size(132, 22)
        Me.tsmiExpQl.Text = "Expense"
        '
        'tsmiQlExpDet
        '
        Me.tsmiQlExpDet.Name = "tsmiQlExpDet"
        Me.tsmiQlExpDet.Size = New System.Drawing.Size(154, 22)
        Me.tsmiQlExpDet.Text = "Expense Detail"
        '
        'tsmiQlLeave
        '
        Me.tsmiQlLeave.BackColor = System.Drawing.Color.White
        Me.tsmiQlLeave.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRequestQl})
        Me.tsmiQlLeave.Name = "tsmiQlLeave"
        Me.tsmiQlLeave.Size = New System.Drawing.Size(132, 22)
        Me.tsmiQlLeave.Text = "Leave"
        '
        'tsmiRequestQl
        '
        Me.tsmiRequestQl.Name = "tsmiRequestQl"
        Me.tsmiRequestQl.Size = New System.Drawing.Size(119, 22)
        Me.tsmiRequestQl.Text = "Request"
        '
        'udvDay
        '
        Appearance28.BackColor = System.Drawing.Color.Silver
        Appearance28.BackColor2 = System.Drawing.Color.White
        Appearance28.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Me.udvDay.AllDayEventAreaAppearance = Appearance28
        Me.udvDay.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance29.BackColor = System.Drawing.Color.DarkGray
        Appearance29.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance29.BackGradientStyle = CType(38, Infragistics.Win.GradientStyle)
        Appearance29.BorderColor = System.Drawing.Color.Gainsboro
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.FontData.ItalicAsString = "False"
        Appearance29.FontData.Name = "Verdana"
        Appearance29.FontData.SizeInPoints = 10.0!
        Appearance29.ForeColor = System.Drawing.Color.Black
        Me.udvDay.Appearance = Appearance29
        Me.udvDay.AppointmentShadowVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.udvDay.AutoAppointmentDialog = False
        Me.udvDay.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.udvDay.CalendarInfo = Me.UltraCalendarInfo1
        Me.udvDay.CalendarLook = Me.UltraCalendarLook1
        Me.udvDay.ContextMenuStrip = Me.cmsAdd
        Me.udvDay.DayTextFormat = """"""
        Me.udvDay.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.udvDay.Location = New System.Drawing.Point(-3, 113)
        Me.udvDay.Name = "udvDay"
        Appearance30.BackColor = System.Drawing.Color.White
        Appearance30.BorderColor = System.Drawing.Color.Gray
        Me.udvDay.NonWorkingHourTimeSlotAppearance = Appearance30
        Appearance31.BackColor = System.Drawing.Color.DimGray
        Appearance31.BorderColor = System.Drawing.Color.White
        Me.udvDay.SelectedTimeSlotAppearance = Appearance31
        Appearance32.BackColor = System.Drawing.Color.Silver
        Me.udvDay.SelectedVisibleDayAppearance = Appearance32
        Me.udvDay.Size = New System.Drawing.Size(578, 630)
        Me.udvDay.TabIndex = 1
        Me.udvDay.Text = "UltraDayView"
        Appearance33.BackColor = System.Drawing.Color.White
        Appearance33.BackColor2 = System.Drawing.Color.White
        Appearance33.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance33.FontData.BoldAsString = "False"
        Appearance33.ForeColor = System.Drawing.Color.Black
        Me.udvDay.TimeSlotDescriptorAppearance = Appearance33
        Me.udvDay.TimeSlotDescriptorLabelStyle = Infragistics.Win.UltraWinSchedule.TimeSlotDescriptorLabelStyle.Counts
        Me.udvDay.TimeSlotInterval = Infragistics.Win.UltraWinSchedule.TimeSlotInterval.ThirtyMinutes
        Me.udvDay.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance34.BackColor = System.Drawing.Color.White
        Appearance34.BorderColor = System.Drawing.Color.Gray
        Me.udvDay.WorkingHourTimeSlotAppearance = Appearance34
        '
        'UltraCalendarInfo1
        '
        Me.UltraCalendarInfo1.AllowAllDayEvents = False
        Me.UltraCalendarInfo1.DataBindingsForAppointments.BindingContextControl = Me
        Me.UltraCalendarInfo1.DataBindingsForOwners.BindingContextControl = Me
        '
        'cmsAdd
        '
        Me.cmsAdd.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmAdd, Me.tsmEdit, Me.tsmDelete, Me.tsmOpenAtt, Me.tsmiRecentTask})
        Me.cmsAdd.Name = "cmsAdd"
        Me.cmsAdd.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cmsAdd.Size = New System.Drawing.Size(170, 136)
        '
        'tsmAdd
        '
        Me.tsmAdd.Name = "tsmAdd"
        Me.tsmAdd.Size = New System.Drawing.Size(169, 22)
        Me.tsmAdd.Text = "Add"
        '
        'tsmEdit
        '
        Me.tsmEdit.Enabled = False
        Me.tsmEdit.Name = "tsmEdit"
        Me.tsmEdit.Size = New System.Drawing.Size(169, 22)
        Me.tsmEdit.Text = "Edit"
        '
        'tsmDelete
        '
        Me.tsmDelete.Enabled = False
        Me.tsmDelete.Name = "tsmDelete"
        Me.tsmDelete.Size = New System.Drawing.Size(169, 22)
        Me.tsmDelete.Text = "Delete"
        '
        'tsmOpenAtt
        '
        Me.tsmOpenAtt.Name = "tsmOpenAtt"
        Me.tsmOpenAtt.Size = New System.Drawing.Size(169, 22)
        Me.tsmOpenAtt.Text = "Open Attachment"
        Me.tsmOpenAtt.Visible = False
        '
        'tsmiRecentTask
        '
        Me.tsmiRecentTask.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiTask1, Me.tsmiTask2, Me.tsmiTask3, Me.tsmiTask4, Me.tsmiTask5, Me.tsmiTask6, Me.tsmiTask7, Me.tsmiTask8, Me.tsmiTask9, Me.tsmiTask10})
        Me.tsmiRecentTask.Name = "tsmiRecentTask"
        Me.tsmiRecentTask.Size = New System.Drawing.Size(169, 22)
        Me.tsmiRecentTask.Text = "Recent Task"
        '
        'tsmiTask1
        '
        Me.tsmiTask1.Name = "tsmiTask1"
        Me.tsmiTask1.Size = New System.Drawing.Size(152, 22)
        Me.tsmiTask1.Text = "Task 1"
        Me.tsmiTask1.Visible = False
        '
        'tsmiTask2
        '
        Me.tsmiTask2.Name = "tsmiTask2"
        Me.tsmiTask2.Size = New System.Drawing.Size(152, 22)
        Me.tsmiTask2.Text = "Task 2"
        Me.tsmiTask2.Visible = False
        '
        'tsmiTask3
        '
        Me.tsmiTask3.Name = "tsmiTask3"
        Me.tsmiTask3.Size = New System.Drawing.Size(152, 22)
        Me.tsmiTask3.Text = "Task 3"
        Me.tsmiTask3.Visible = False
        '
        'tsmiTask4
        '
        Me.tsmiTask4.Name = "tsmiTask4"
        Me.tsmiTask4.Size = New System.Drawing.Size(152, 22)
        Me.tsmiTask4.Text = "Task 4"
        Me.tsmiTask4.Visible = False
        '
        'tsmiTask5
        '
        Me.tsmiTask5.Name = "tsmiTask5"
        Me.tsmiTask5.Size = New System.Drawing.Size(152, 22)
        Me.tsmiTask5.Text = "Task 5"
        Me.tsmiTask5.Visible = False
        '
        'tsmiTask6
        '
        Me.tsmiTask6.Name = "tsmiTask6"
        Me.tsmiTask6.Size = New System.Drawing.Size(152, 22)
        Me.tsmiTask6.Text = "Task 6"
        Me.tsmiTask6.Visible = False
        '
        'tsmiTask7
        '
        Me.tsmiTask7.Name = "tsmiTask7"
        Me.tsmiTask7.Size = New System.Drawing.Size(152, 22)
        Me.tsmiTask7.Text = "Task 7"
        Me.tsmiTask7.Visible = False
        '
        'tsmiTask8
        '
        Me.tsmiTask8.Name = "tsmiTask8"
        Me.tsmiTask8.Size = New System.Drawing.Size(152, 22)
        Me.tsmiTask8.Text = "Task 8"
        Me.tsmiTask8.Visible = False
        '
        'tsmiTask9
        '
        Me.tsmiTask9.Name = "tsmiTask9"
        Me.tsmiTask9.Size = New System.Drawing.Size(152, 22)
        Me.tsmiTask9.Text = "Task 9"
        Me.tsmiTask9.Visible = False
        '
        'tsmiTask10
        '
        Me.tsmiTask10.Name = "tsmiTask10"
        Me.tsmiTask10.Size = New System.Drawing.Size(152, 22)
        Me.tsmiTask10.Text = "Task 10"
        Me.tsmiTask10.Visible = False
        '
        'lblTmsDateTotal
        '
        Me.lblTmsDateTotal.AutoSize = True
        Me.lblTmsDateTotal.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTmsDateTotal.ForeColor = System.Drawing.Color.Red
        Me.lblTmsDateTotal.Location = New System.Drawing.Point(709, 12)
        Me.lblTmsDateTotal.Name = "lblTmsDateTotal"
        Me.lblTmsDateTotal.Size = New System.Drawing.Size(176, 13)
        Me.lblTmsDateTotal.TabIndex = 603
        Me.lblTmsDateTotal.Text = "Trial Version Total : 0/30 Days"
        Me.lblTmsDateTotal.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'Button1
        '
        Me.Button1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button1.FlatAppearance.BorderSize = 0
        Me.Button1.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button1.Location = New System.Drawing.Point(253, 17)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(17, 20)
        Me.Button1.TabIndex = 623
        Me.ttTimeSheet.SetToolTip(Me.Button1, "Delete")
        Me.Button1.UseVisualStyleBackColor = True
        '
        'Button2
        '
        Me.Button2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button2.FlatAppearance.BorderSize = 0
        Me.Button2.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button2.Location = New System.Drawing.Point(227, 17)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(20, 20)
        Me.Button2.TabIndex = 622
        Me.ttTimeSheet.SetToolTip(Me.Button2, "Edit")
        Me.Button2.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button3.FlatAppearance.BorderSize = 0
        Me.Button3.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button3.Location = New System.Drawing.Point(228, 23)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(20, 20)
        Me.Button3.TabIndex = 615
        Me.ttTimeSheet.SetToolTip(Me.Button3, "Add Link")
        Me.Button3.UseVisualStyleBackColor = True
        '
        'Button4
        '
        Me.Button4.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button4.FlatAppearance.BorderSize = 0
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.Location = New System.Drawing.Point(254, 24)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(17, 20)
        Me.Button4.TabIndex = 617
        Me.ttTimeSheet.SetToolTip(Me.Button4, "Delete Link")
        Me.Button4.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button5.FlatAppearance.BorderSize = 0
        Me.Button5.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button5.Location = New System.Drawing.Point(197, 23)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(25, 20)
        Me.Button5.TabIndex = 613
        Me.ttTimeSheet.SetToolTip(Me.Button5, "View Link")
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Button6
        '
        Me.Button6.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button6.FlatAppearance.BorderSize = 0
        Me.Button6.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button6.Location = New System.Drawing.Point(224, 10)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(20, 20)
        Me.Button6.TabIndex = 625
        Me.ttTimeSheet.SetToolTip(Me.Button6, "Add Attachment")
        Me.Button6.UseVisualStyleBackColor = True
        '
        'Button7
        '
        Me.Button7.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button7.FlatAppearance.BorderSize = 0
        Me.Button7.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button7.Location = New System.Drawing.Point(250, 10)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(17, 20)
        Me.Button7.TabIndex = 627
        Me.ttTimeSheet.SetToolTip(Me.Button7, "Delete Attachment")
        Me.Button7.UseVisualStyleBackColor = True
        '
        'Button8
        '
        Me.Button8.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button8.FlatAppearance.BorderSize = 0
        Me.Button8.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button8.Location = New System.Drawing.Point(250, 188)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(20, 21)
        Me.Button8.TabIndex = 622
        Me.ttTimeSheet.SetToolTip(Me.Button8, "Edit Notes")
        Me.Button8.UseVisualStyleBackColor = True
        '
        'Button9
        '
        Me.Button9.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Button9.FlatAppearance.BorderSize = 0
        Me.Button9.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button9.Location = New System.Drawing.Point(193, 10)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(25, 20)
        Me.Button9.TabIndex = 623
        Me.ttTimeSheet.SetToolTip(Me.Button9, "View Attachment")
        Me.Button9.UseVisualStyleBackColor = True
        '
        'btnEdit
        '
        Me.btnEdit.BackgroundImage = Global.TimeTracker.My.Resources.Resources.edit3
        Me.btnEdit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEdit.FlatAppearance.BorderSize = 0
        Me.btnEdit.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEdit.Location = New System.Drawing.Point(390, 5)
        Me.btnEdit.Name = "btnEdit"
        Me.btnEdit.Size = New System.Drawing.Size(20, 21)
        Me.btnEdit.TabIndex = 621
        Me.ttTimeSheet.SetToolTip(Me.btnEdit, "Edit")
        Me.btnEdit.UseVisualStyleBackColor = True
        Me.btnEdit.Visible = False
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.BackgroundImage = Global.TimeTracker.My.Resources.Resources.Right2022w16
        Me.btnNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNext.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnNext.FlatAppearance.BorderSize = 0
        Me.btnNext.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.Location = New System.Drawing.Point(183, 18)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(16, 16)
        Me.btnNext.TabIndex = 657
        Me.ttTimeSheet.SetToolTip(Me.btnNext, "Next")
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.Color.Transparent
        Me.btnPrev.BackgroundImage = Global.TimeTracker.My.Resources.Resources.left2022w16
        Me.btnPrev.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPrev.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnPrev.FlatAppearance.BorderSize = 0
        Me.btnPrev.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnPrev.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnPrev.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnPrev.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrev.Location = New System.Drawing.Point(23, 18)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(16, 16)
        Me.btnPrev.TabIndex = 658
        Me.ttTimeSheet.SetToolTip(Me.btnPrev, "Previous")
        Me.btnPrev.UseVisualStyleBackColor = False
        '
        'lblStatusRejected
        '
        Me.lblStatusRejected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatusRejected.BackColor = System.Drawing.Color.Transparent
        Me.lblStatusRejected.Image = Global.TimeTracker.My.Resources.Resources.LockReject2022
        Me.lblStatusRejected.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStatusRejected.Location = New System.Drawing.Point(518, 11)
        Me.lblStatusRejected.Name = "lblStatusRejected"
        Me.lblStatusRejected.Size = New System.Drawing.Size(40, 40)
        Me.lblStatusRejected.TabIndex = 627
        Me.lblStatusRejected.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ttTimeSheet.SetToolTip(Me.lblStatusRejected, "Rejected")
        Me.lblStatusRejected.Visible = False
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Image = Global.TimeTracker.My.Resources.Resources.Lock2022w
        Me.lblStatus.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStatus.Location = New System.Drawing.Point(518, 11)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(40, 40)
        Me.lblStatus.TabIndex = 624
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ttTimeSheet.SetToolTip(Me.lblStatus, "Submitted")
        Me.lblStatus.Visible = False
        '
        'lblStatusApproved
        '
        Me.lblStatusApproved.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatusApproved.BackColor = System.Drawing.Color.Transparent
        Me.lblStatusApproved.Image = Global.TimeTracker.My.Resources.Resources.LockApprove2022
        Me.lblStatusApproved.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStatusApproved.Location = New System.Drawing.Point(515, 10)
        Me.lblStatusApproved.Name = "lblStatusApproved"
        Me.lblStatusApproved.Size = New System.Drawing.Size(40, 40)
        Me.lblStatusApproved.TabIndex = 628
        Me.lblStatusApproved.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ttTimeSheet.SetToolTip(Me.lblStatusApproved, "Approved")
        Me.lblStatusApproved.Visible = False
        '
        'btnAdd
        '
        Me.btnAdd.BackgroundImage = Global.TimeTracker.My.Resources.Resources.Add5
        Me.btnAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAdd.FlatAppearance.BorderSize = 0
        Me.btnAdd.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAdd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(363, 5)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(20, 21)
        Me.btnAdd.TabIndex = 619
        Me.ttTimeSheet.SetToolTip(Me.btnAdd, "Add")
        Me.btnAdd.UseVisualStyleBackColor = True
        Me.btnAdd.Visible = False
        '
        'btnDelete
        '
        Me.btnDelete.BackgroundImage = Global.TimeTracker.My.Resources.Resources.Delete
        Me.btnDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDelete.FlatAppearance.BorderSize = 0
        Me.btnDelete.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelete.Location = New System.Drawing.Point(416, 6)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(20, 21)
        Me.btnDelete.TabIndex = 620
        Me.ttTimeSheet.SetToolTip(Me.btnDelete, "Delete")
        Me.btnDelete.UseVisualStyleBackColor = True
        Me.btnDelete.Visible = False
        '
        'picLock
        '
        Me.picLock.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picLock.BackColor = System.Drawing.Color.Transparent
        Me.picLock.Image = Global.TimeTracker.My.Resources.Resources.LockOpen2022
        Me.picLock.Location = New System.Drawing.Point(518, 11)
        Me.picLock.Name = "picLock"
        Me.picLock.Size = New System.Drawing.Size(40, 40)
        Me.picLock.TabIndex = 662
        Me.picLock.TabStop = False
        Me.ttTimeSheet.SetToolTip(Me.picLock, "Future dated entry not allowed")
        Me.picLock.Visible = False
        '
        'cmsSeeMore
        '
        Me.cmsSeeMore.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiTimesheet, Me.tsmiExpnese, Me.tsmiLeave})
        Me.cmsSeeMore.Name = "cmsSeeMore"
        Me.cmsSeeMore.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.cmsSeeMore.Size = New System.Drawing.Size(130, 70)
        '
        'tsmiTimesheet
        '
        Me.tsmiTimesheet.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiSubmit, Me.tsmiApprove, Me.tsmiChekcStatus})
        Me.tsmiTimesheet.Name = "tsmiTimesheet"
        Me.tsmiTimesheet.Size = New System.Drawing.Size(129, 22)
        Me.tsmiTimesheet.Text = "Timesheet"
        '
        'tsmiSubmit
        '
        Me.tsmiSubmit.Name = "tsmiSubmit"
        Me.tsmiSubmit.Size = New System.Drawing.Size(142, 22)
        Me.tsmiSubmit.Text = "Submit"
        '
        'tsmiApprove
        '
        Me.tsmiApprove.Name = "tsmiApprove"
        Me.tsmiApprove.Size = New System.Drawing.Size(142, 22)
        Me.tsmiApprove.Text = "Approve"
        Me.tsmiApprove.Visible = False
        '
        'tsmiChekcStatus
        '
        Me.tsmiChekcStatus.Name = "tsmiChekcStatus"
        Me.tsmiChekcStatus.Size = New System.Drawing.Size(142, 22)
        Me.tsmiChekcStatus.Text = "Check Status"
        '
        'tsmiExpnese
        '
        Me.tsmiExpnese.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiExpenseDetail})
        Me.tsmiExpnese.Name = "tsmiExpnese"
        Me.tsmiExpnese.Size = New System.Drawing.Size(129, 22)
        Me.tsmiExpnese.Text = "Expense"
        '
        'tsmiExpenseDetail
        '
        Me.tsmiExpenseDetail.Name = "tsmiExpenseDetail"
        Me.tsmiExpenseDetail.Size = New System.Drawing.Size(149, 22)
        Me.tsmiExpenseDetail.Text = "Expense Detail"
        '
        'tsmiLeave
        '
        Me.tsmiLeave.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiRequest, Me.tsmiLeaveApprove})
        Me.tsmiLeave.Name = "tsmiLeave"
        Me.tsmiLeave.Size = New System.Drawing.Size(129, 22)
        Me.tsmiLeave.Text = "Leave"
        '
        'tsmiRequest
        '
        Me.tsmiRequest.Name = "tsmiRequest"
        Me.tsmiRequest.Size = New System.Drawing.Size(119, 22)
        Me.tsmiRequest.Text = "Request"
        '
        'tsmiLeaveApprove
        '
        Me.tsmiLeaveApprove.Name = "tsmiLeaveApprove"
        Me.tsmiLeaveApprove.Size = New System.Drawing.Size(119, 22)
        Me.tsmiLeaveApprove.Text = "Approve"
        Me.tsmiLeaveApprove.Visible = False
        '
        'epTimesheet
        '
        Me.epTimesheet.ContainerControl = Me
        '
        'UltraExplorerBarContainerControl1
        '
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.Button1)
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.Label1)
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.Button2)
        Me.UltraExplorerBarContainerControl1.Controls.Add(Me.DataGridView1)
        Me.UltraExplorerBarContainerControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExplorerBarContainerControl1.Name = "UltraExplorerBarContainerControl1"
        Me.UltraExplorerBarContainerControl1.Size = New System.Drawing.Size(285, 453)
        Me.UltraExplorerBarContainerControl1.TabIndex = 3
        Me.UltraExplorerBarContainerControl1.Visible = False
        '
        'Label1
        '
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.Gray
        Me.Label1.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label1.Location = New System.Drawing.Point(3, 17)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(111, 20)
        Me.Label1.TabIndex = 607
        Me.Label1.Text = "OT Reason"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToOrderColumns = True
        Me.DataGridView1.AllowUserToResizeRows = False
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridView1.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle1
        Me.DataGridView1.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView1.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridView1.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DataGridView1.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle15.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle15.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle15.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle2.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle2.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle2.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle2.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView1.DefaultCellStyle = DataGridViewCellStyle2
        Me.DataGridView1.EnableHeadersVisualStyles = False
        Me.DataGridView1.GridColor = System.Drawing.Color.White
        Me.DataGridView1.Location = New System.Drawing.Point(6, 40)
        Me.DataGridView1.MultiSelect = False
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView1.RowHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.DataGridView1.RowHeadersVisible = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView1.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.DataGridView1.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DataGridView1.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.DataGridView1.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView1.RowTemplate.Height = 18
        Me.DataGridView1.RowTemplate.ReadOnly = True
        Me.DataGridView1.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView1.Size = New System.Drawing.Size(270, 128)
        Me.DataGridView1.StandardTab = True
        Me.DataGridView1.TabIndex = 606
        '
        'UltraExplorerBarContainerControl4
        '
        Me.UltraExplorerBarContainerControl4.Controls.Add(Me.Label2)
        Me.UltraExplorerBarContainerControl4.Controls.Add(Me.Label3)
        Me.UltraExplorerBarContainerControl4.Controls.Add(Me.DataGridView2)
        Me.UltraExplorerBarContainerControl4.Controls.Add(Me.DataGridView3)
        Me.UltraExplorerBarContainerControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExplorerBarContainerControl4.Name = "UltraExplorerBarContainerControl4"
        Me.UltraExplorerBarContainerControl4.Size = New System.Drawing.Size(285, 453)
        Me.UltraExplorerBarContainerControl4.TabIndex = 5
        Me.UltraExplorerBarContainerControl4.Visible = False
        '
        'Label2
        '
        Me.Label2.BackColor = System.Drawing.Color.Transparent
        Me.Label2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.Gray
        Me.Label2.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label2.Location = New System.Drawing.Point(17, 159)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(109, 20)
        Me.Label2.TabIndex = 618
        Me.Label2.Text = "Task Summary"
        '
        'Label3
        '
        Me.Label3.BackColor = System.Drawing.Color.Transparent
        Me.Label3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label3.ForeColor = System.Drawing.Color.Gray
        Me.Label3.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label3.Location = New System.Drawing.Point(17, 20)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(109, 20)
        Me.Label3.TabIndex = 617
        Me.Label3.Text = "Project Summary"
        '
        'DataGridView2
        '
        Me.DataGridView2.AllowUserToAddRows = False
        Me.DataGridView2.AllowUserToDeleteRows = False
        Me.DataGridView2.AllowUserToOrderColumns = True
        Me.DataGridView2.AllowUserToResizeRows = False
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridView2.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle5
        Me.DataGridView2.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView2.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridView2.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DataGridView2.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle6.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.DataGridView2.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView2.DefaultCellStyle = DataGridViewCellStyle7
        Me.DataGridView2.EnableHeadersVisualStyles = False
        Me.DataGridView2.GridColor = System.Drawing.Color.White
        Me.DataGridView2.Location = New System.Drawing.Point(20, 43)
        Me.DataGridView2.Name = "DataGridView2"
        Me.DataGridView2.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle8.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView2.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.DataGridView2.RowHeadersVisible = False
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView2.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.DataGridView2.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DataGridView2.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.DataGridView2.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView2.RowTemplate.Height = 18
        Me.DataGridView2.RowTemplate.ReadOnly = True
        Me.DataGridView2.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.DataGridView2.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView2.Size = New System.Drawing.Size(247, 106)
        Me.DataGridView2.StandardTab = True
        Me.DataGridView2.TabIndex = 63
        '
        'DataGridView3
        '
        Me.DataGridView3.AllowUserToAddRows = False
        Me.DataGridView3.AllowUserToDeleteRows = False
        Me.DataGridView3.AllowUserToOrderColumns = True
        Me.DataGridView3.AllowUserToResizeRows = False
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridView3.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle10
        Me.DataGridView3.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridView3.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DataGridView3.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView3.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.DataGridView3.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle12.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle12.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle12.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle12.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle12.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle12.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView3.DefaultCellStyle = DataGridViewCellStyle12
        Me.DataGridView3.EnableHeadersVisualStyles = False
        Me.DataGridView3.GridColor = System.Drawing.Color.White
        Me.DataGridView3.Location = New System.Drawing.Point(20, 182)
        Me.DataGridView3.Name = "DataGridView3"
        Me.DataGridView3.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView3.RowHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.DataGridView3.RowHeadersVisible = False
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView3.RowsDefaultCellStyle = DataGridViewCellStyle14
        Me.DataGridView3.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DataGridView3.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.DataGridView3.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView3.RowTemplate.Height = 18
        Me.DataGridView3.RowTemplate.ReadOnly = True
        Me.DataGridView3.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView3.Size = New System.Drawing.Size(247, 106)
        Me.DataGridView3.TabIndex = 64
        '
        'UltraExplorerBarContainerControl2
        '
        Me.UltraExplorerBarContainerControl2.Controls.Add(Me.Label4)
        Me.UltraExplorerBarContainerControl2.Controls.Add(Me.DataGridView4)
        Me.UltraExplorerBarContainerControl2.Controls.Add(Me.Label5)
        Me.UltraExplorerBarContainerControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExplorerBarContainerControl2.Name = "UltraExplorerBarContainerControl2"
        Me.UltraExplorerBarContainerControl2.Size = New System.Drawing.Size(285, 453)
        Me.UltraExplorerBarContainerControl2.TabIndex = 6
        Me.UltraExplorerBarContainerControl2.Visible = False
        '
        'Label4
        '
        Me.Label4.BackColor = System.Drawing.Color.Transparent
        Me.Label4.ForeColor = System.Drawing.Color.Maroon
        Me.Label4.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label4.Location = New System.Drawing.Point(190, 16)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(85, 20)
        Me.Label4.TabIndex = 627
        Me.Label4.Visible = False
        '
        'DataGridView4
        '
        Me.DataGridView4.AllowUserToAddRows = False
        Me.DataGridView4.AllowUserToDeleteRows = False
        Me.DataGridView4.AllowUserToOrderColumns = True
        Me.DataGridView4.AllowUserToResizeRows = False
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridView4.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle16
        Me.DataGridView4.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView4.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridView4.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DataGridView4.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle17.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView4.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.DataGridView4.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle18.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle18.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle18.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle18.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView4.DefaultCellStyle = DataGridViewCellStyle18
        Me.DataGridView4.EnableHeadersVisualStyles = False
        Me.DataGridView4.GridColor = System.Drawing.Color.White
        Me.DataGridView4.Location = New System.Drawing.Point(4, 39)
        Me.DataGridView4.MultiSelect = False
        Me.DataGridView4.Name = "DataGridView4"
        Me.DataGridView4.ReadOnly = True
        Me.DataGridView4.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView4.RowHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.DataGridView4.RowHeadersVisible = False
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView4.RowsDefaultCellStyle = DataGridViewCellStyle20
        Me.DataGridView4.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DataGridView4.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.DataGridView4.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView4.RowTemplate.Height = 18
        Me.DataGridView4.RowTemplate.ReadOnly = True
        Me.DataGridView4.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView4.Size = New System.Drawing.Size(275, 128)
        Me.DataGridView4.StandardTab = True
        Me.DataGridView4.TabIndex = 606
        '
        'Label5
        '
        Me.Label5.BackColor = System.Drawing.Color.Transparent
        Me.Label5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label5.ForeColor = System.Drawing.Color.Gray
        Me.Label5.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label5.Location = New System.Drawing.Point(1, 16)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(63, 20)
        Me.Label5.TabIndex = 607
        Me.Label5.Text = "Expense"
        '
        'UltraExplorerBarContainerControl5
        '
        Me.UltraExplorerBarContainerControl5.Controls.Add(Me.Button3)
        Me.UltraExplorerBarContainerControl5.Controls.Add(Me.DataGridView5)
        Me.UltraExplorerBarContainerControl5.Controls.Add(Me.Button4)
        Me.UltraExplorerBarContainerControl5.Controls.Add(Me.Button5)
        Me.UltraExplorerBarContainerControl5.Controls.Add(Me.Label6)
        Me.UltraExplorerBarContainerControl5.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExplorerBarContainerControl5.Name = "UltraExplorerBarContainerControl5"
        Me.UltraExplorerBarContainerControl5.Size = New System.Drawing.Size(285, 453)
        Me.UltraExplorerBarContainerControl5.TabIndex = 7
        Me.UltraExplorerBarContainerControl5.Visible = False
        '
        'DataGridView5
        '
        Me.DataGridView5.AllowUserToAddRows = False
        Me.DataGridView5.AllowUserToDeleteRows = False
        Me.DataGridView5.AllowUserToOrderColumns = True
        Me.DataGridView5.AllowUserToResizeRows = False
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridView5.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle21
        Me.DataGridView5.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView5.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridView5.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DataGridView5.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView5.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.DataGridView5.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle23.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle23.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle23.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle23.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle23.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle23.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView5.DefaultCellStyle = DataGridViewCellStyle23
        Me.DataGridView5.EnableHeadersVisualStyles = False
        Me.DataGridView5.GridColor = System.Drawing.Color.White
        Me.DataGridView5.Location = New System.Drawing.Point(4, 49)
        Me.DataGridView5.MultiSelect = False
        Me.DataGridView5.Name = "DataGridView5"
        Me.DataGridView5.ReadOnly = True
        Me.DataGridView5.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle24.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle24.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle24.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle24.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView5.RowHeadersDefaultCellStyle = DataGridViewCellStyle24
        Me.DataGridView5.RowHeadersVisible = False
        DataGridViewCellStyle25.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle25.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle25.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle25.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView5.RowsDefaultCellStyle = DataGridViewCellStyle25
        Me.DataGridView5.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DataGridView5.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.DataGridView5.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView5.RowTemplate.Height = 18
        Me.DataGridView5.RowTemplate.ReadOnly = True
        Me.DataGridView5.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView5.Size = New System.Drawing.Size(274, 128)
        Me.DataGridView5.StandardTab = True
        Me.DataGridView5.TabIndex = 614
        '
        'Label6
        '
        Me.Label6.BackColor = System.Drawing.Color.Transparent
        Me.Label6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Gray
        Me.Label6.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label6.Location = New System.Drawing.Point(1, 28)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(63, 20)
        Me.Label6.TabIndex = 616
        Me.Label6.Text = "Link"
        '
        'UltraExplorerBarContainerControl6
        '
        Me.UltraExplorerBarContainerControl6.Controls.Add(Me.Label7)
        Me.UltraExplorerBarContainerControl6.Controls.Add(Me.Button6)
        Me.UltraExplorerBarContainerControl6.Controls.Add(Me.UltraTextEditor1)
        Me.UltraExplorerBarContainerControl6.Controls.Add(Me.Button7)
        Me.UltraExplorerBarContainerControl6.Controls.Add(Me.Button8)
        Me.UltraExplorerBarContainerControl6.Controls.Add(Me.Label8)
        Me.UltraExplorerBarContainerControl6.Controls.Add(Me.DataGridView6)
        Me.UltraExplorerBarContainerControl6.Controls.Add(Me.Button9)
        Me.UltraExplorerBarContainerControl6.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExplorerBarContainerControl6.Name = "UltraExplorerBarContainerControl6"
        Me.UltraExplorerBarContainerControl6.Size = New System.Drawing.Size(285, 453)
        Me.UltraExplorerBarContainerControl6.TabIndex = 8
        Me.UltraExplorerBarContainerControl6.Visible = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.ForeColor = System.Drawing.Color.Gray
        Me.Label7.Location = New System.Drawing.Point(6, 192)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(39, 13)
        Me.Label7.TabIndex = 604
        Me.Label7.Text = "Notes"
        '
        'UltraTextEditor1
        '
        Appearance35.BackColor = System.Drawing.Color.Transparent
        Appearance35.BorderColor = System.Drawing.Color.DarkGray
        Me.UltraTextEditor1.Appearance = Appearance35
        Me.UltraTextEditor1.BackColor = System.Drawing.Color.Transparent
        Me.UltraTextEditor1.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.UltraTextEditor1.Location = New System.Drawing.Point(9, 214)
        Me.UltraTextEditor1.Multiline = True
        Me.UltraTextEditor1.Name = "UltraTextEditor1"
        Me.UltraTextEditor1.ReadOnly = True
        Me.UltraTextEditor1.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.UltraTextEditor1.Size = New System.Drawing.Size(265, 102)
        Me.UltraTextEditor1.TabIndex = 604
        Me.UltraTextEditor1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.UltraTextEditor1.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'Label8
        '
        Me.Label8.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.ForeColor = System.Drawing.Color.Gray
        Me.Label8.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.Label8.Location = New System.Drawing.Point(6, 10)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(131, 20)
        Me.Label8.TabIndex = 626
        Me.Label8.Text = "Attachment"
        '
        'DataGridView6
        '
        Me.DataGridView6.AllowUserToAddRows = False
        Me.DataGridView6.AllowUserToDeleteRows = False
        Me.DataGridView6.AllowUserToOrderColumns = True
        Me.DataGridView6.AllowUserToResizeRows = False
        DataGridViewCellStyle26.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle26.SelectionForeColor = System.Drawing.Color.White
        Me.DataGridView6.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle26
        Me.DataGridView6.BackgroundColor = System.Drawing.Color.WhiteSmoke
        Me.DataGridView6.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.DataGridView6.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.None
        Me.DataGridView6.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle27.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle27.BackColor = System.Drawing.Color.Gainsboro
        DataGridViewCellStyle27.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle27.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle27.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle27.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle27.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView6.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle27
        Me.DataGridView6.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        DataGridViewCellStyle28.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle28.BackColor = System.Drawing.SystemColors.Window
        DataGridViewCellStyle28.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle28.ForeColor = System.Drawing.SystemColors.ControlText
        DataGridViewCellStyle28.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle28.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle28.WrapMode = System.Windows.Forms.DataGridViewTriState.[False]
        Me.DataGridView6.DefaultCellStyle = DataGridViewCellStyle28
        Me.DataGridView6.EnableHeadersVisualStyles = False
        Me.DataGridView6.GridColor = System.Drawing.Color.White
        Me.DataGridView6.Location = New System.Drawing.Point(9, 33)
        Me.DataGridView6.MultiSelect = False
        Me.DataGridView6.Name = "DataGridView6"
        Me.DataGridView6.ReadOnly = True
        Me.DataGridView6.RowHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.None
        DataGridViewCellStyle29.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle29.BackColor = System.Drawing.SystemColors.Control
        DataGridViewCellStyle29.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle29.ForeColor = System.Drawing.SystemColors.WindowText
        DataGridViewCellStyle29.SelectionBackColor = System.Drawing.SystemColors.Highlight
        DataGridViewCellStyle29.SelectionForeColor = System.Drawing.SystemColors.HighlightText
        DataGridViewCellStyle29.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.DataGridView6.RowHeadersDefaultCellStyle = DataGridViewCellStyle29
        Me.DataGridView6.RowHeadersVisible = False
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle30.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle30.SelectionBackColor = System.Drawing.Color.RoyalBlue
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView6.RowsDefaultCellStyle = DataGridViewCellStyle30
        Me.DataGridView6.RowTemplate.DefaultCellStyle.BackColor = System.Drawing.Color.White
        Me.DataGridView6.RowTemplate.DefaultCellStyle.SelectionBackColor = System.Drawing.Color.White
        Me.DataGridView6.RowTemplate.DefaultCellStyle.SelectionForeColor = System.Drawing.Color.Black
        Me.DataGridView6.RowTemplate.Height = 18
        Me.DataGridView6.RowTemplate.ReadOnly = True
        Me.DataGridView6.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.DataGridView6.Size = New System.Drawing.Size(265, 128)
        Me.DataGridView6.StandardTab = True
        Me.DataGridView6.TabIndex = 624
        '
        'UltraExplorerBarContainerControl3
        '
        Me.UltraExplorerBarContainerControl3.Controls.Add(Me.Button10)
        Me.UltraExplorerBarContainerControl3.Controls.Add(Me.Label10)
        Me.UltraExplorerBarContainerControl3.Controls.Add(Me.UltraMonthViewMulti1)
        Me.UltraExplorerBarContainerControl3.Location = New System.Drawing.Point(6, 30)
        Me.UltraExplorerBarContainerControl3.Name = "UltraExplorerBarContainerControl3"
        Me.UltraExplorerBarContainerControl3.Size = New System.Drawing.Size(285, 453)
        Me.UltraExplorerBarContainerControl3.TabIndex = 9
        '
        'Button10
        '
        Me.Button10.BackColor = System.Drawing.Color.Transparent
        Me.Button10.BackgroundImage = Global.TimeTracker.My.Resources.Resources.seemore
        Me.Button10.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.Button10.ContextMenuStrip = Me.cmsSeeMore
        Me.Button10.FlatAppearance.BorderSize = 0
        Me.Button10.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button10.ForeColor = System.Drawing.Color.Black
        Me.Button10.Location = New System.Drawing.Point(7, 2)
        Me.Button10.Name = "Button10"
        Me.Button10.Size = New System.Drawing.Size(90, 17)
        Me.Button10.TabIndex = 618
        Me.Button10.UseVisualStyleBackColor = False
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label10.ForeColor = System.Drawing.Color.Red
        Me.Label10.Location = New System.Drawing.Point(3, 397)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(176, 13)
        Me.Label10.TabIndex = 604
        Me.Label10.Text = "Trial Version Total : 0/30 Days"
        Me.Label10.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'UltraMonthViewMulti1
        '
        Appearance36.BackColor = System.Drawing.Color.White
        Appearance36.BackColor2 = System.Drawing.Color.White
        Appearance36.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance36.BorderColor = System.Drawing.Color.Gainsboro
        Appearance36.ForeColor = System.Drawing.Color.MidnightBlue
        Me.UltraMonthViewMulti1.Appearance = Appearance36
        Me.UltraMonthViewMulti1.BackColor = System.Drawing.Color.White
        Me.UltraMonthViewMulti1.BorderStyle = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.UltraMonthViewMulti1.CalendarLook = Me.UltraCalendarLook1
        Me.UltraMonthViewMulti1.DayDisplayStyle = Infragistics.Win.UltraWinSchedule.DayDisplayStyle.ScrollableSingleWeekRows
        Me.UltraMonthViewMulti1.DayOfWeekCaptionStyle = Infragistics.Win.UltraWinSchedule.DayOfWeekCaptionStyle.CompactText
        Me.UltraMonthViewMulti1.Location = New System.Drawing.Point(15, 24)
        Me.UltraMonthViewMulti1.MonthHeaderPadding = New System.Drawing.Size(1, 1)
        Appearance37.BackColor = System.Drawing.Color.White
        Appearance37.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.UltraMonthViewMulti1.MonthPopupAppearance = Appearance37
        Me.UltraMonthViewMulti1.Name = "UltraMonthViewMulti1"
        Me.UltraMonthViewMulti1.PlaceHoldersVisible = True
        Me.UltraMonthViewMulti1.Size = New System.Drawing.Size(228, 130)
        Me.UltraMonthViewMulti1.TabIndex = 15
        Me.UltraMonthViewMulti1.TabStop = False
        Me.UltraMonthViewMulti1.TrailingDaysVisible = False
        Me.UltraMonthViewMulti1.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraExplorerBarContainerControl13
        '
        Me.UltraExplorerBarContainerControl13.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraExplorerBarContainerControl13.Name = "UltraExplorerBarContainerControl13"
        Me.UltraExplorerBarContainerControl13.Size = New System.Drawing.Size(285, 453)
        Me.UltraExplorerBarContainerControl13.TabIndex = 10
        Me.UltraExplorerBarContainerControl13.Visible = False
        '
        'ugbDetails
        '
        Me.ugbDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance38.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance38
        Me.ugbDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.HeaderLinked
        Me.ugbDetails.Controls.Add(Me.lblStatusApproved)
        Me.ugbDetails.Controls.Add(Me.lblMonth)
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Controls.Add(Me.lblDate)
        Me.ugbDetails.Controls.Add(Me.btnPrev)
        Me.ugbDetails.Controls.Add(Me.picLock)
        Me.ugbDetails.Controls.Add(Me.lblStatus)
        Me.ugbDetails.Controls.Add(Me.lblStatusRejected)
        Appearance40.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbDetails.HeaderAppearance = Appearance40
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        Me.ugbDetails.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftTop
        Me.ugbDetails.Location = New System.Drawing.Point(0, 54)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(575, 58)
        Me.ugbDetails.TabIndex = 663
        '
        'lblMonth
        '
        Me.lblMonth.AutoSize = True
        Me.lblMonth.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonth.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblMonth.Location = New System.Drawing.Point(92, 19)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(83, 18)
        Me.lblMonth.TabIndex = 663
        Me.lblMonth.Text = "Feb 2011"
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.BackColor = System.Drawing.Color.Transparent
        Me.lblDate.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.White
        Me.lblDate.Location = New System.Drawing.Point(47, 10)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(49, 32)
        Me.lblDate.TabIndex = 662
        Me.lblDate.Text = "05"
        '
        'lblSubHeading
        '
        Me.lblSubHeading.AutoSize = True
        Me.lblSubHeading.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.lblSubHeading.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblSubHeading.Location = New System.Drawing.Point(350, 23)
        Me.lblSubHeading.Name = "lblSubHeading"
        Me.lblSubHeading.Size = New System.Drawing.Size(86, 13)
        Me.lblSubHeading.TabIndex = 664
        Me.lblSubHeading.Text = "My Timesheet"
        Me.lblSubHeading.Visible = False
        '
        'dtpToTime
        '
        Me.dtpToTime.CustomFormat = "HH:mm"
        Me.dtpToTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToTime.Location = New System.Drawing.Point(296, 748)
        Me.dtpToTime.Name = "dtpToTime"
        Me.dtpToTime.ShowUpDown = True
        Me.dtpToTime.Size = New System.Drawing.Size(66, 21)
        Me.dtpToTime.TabIndex = 664
        Me.dtpToTime.Visible = False
        '
        'btnSeeMore
        '
        Me.btnSeeMore.BackColor = System.Drawing.Color.Transparent
        Me.btnSeeMore.BackgroundImage = Global.TimeTracker.My.Resources.Resources.seemore
        Me.btnSeeMore.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnSeeMore.ContextMenuStrip = Me.cmsSeeMore
        Me.btnSeeMore.FlatAppearance.BorderSize = 0
        Me.btnSeeMore.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSeeMore.ForeColor = System.Drawing.Color.Black
        Me.btnSeeMore.Location = New System.Drawing.Point(541, 21)
        Me.btnSeeMore.Name = "btnSeeMore"
        Me.btnSeeMore.Size = New System.Drawing.Size(90, 17)
        Me.btnSeeMore.TabIndex = 618
        Me.btnSeeMore.UseVisualStyleBackColor = False
        Me.btnSeeMore.Visible = False
        '
        'cmsLink
        '
        Me.cmsLink.BackColor = System.Drawing.Color.White
        Me.cmsLink.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiLinkView, Me.tsmiLinkAdd, Me.tsmiLinkDelete})
        Me.cmsLink.Name = "cmsProduct"
        Me.cmsLink.Size = New System.Drawing.Size(111, 70)
        '
        'tsmiLinkView
        '
        Me.tsmiLinkView.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiLinkView.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiLinkView.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiLinkView.Name = "tsmiLinkView"
        Me.tsmiLinkView.Size = New System.Drawing.Size(110, 22)
        Me.tsmiLinkView.Text = "View"
        Me.tsmiLinkView.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiLinkAdd
        '
        Me.tsmiLinkAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiLinkAdd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiLinkAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiLinkAdd.Name = "tsmiLinkAdd"
        Me.tsmiLinkAdd.Size = New System.Drawing.Size(110, 22)
        Me.tsmiLinkAdd.Text = "Add"
        Me.tsmiLinkAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiLinkDelete
        '
        Me.tsmiLinkDelete.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmiLinkDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiLinkDelete.Name = "tsmiLinkDelete"
        Me.tsmiLinkDelete.Size = New System.Drawing.Size(110, 22)
        Me.tsmiLinkDelete.Text = "Delete"
        '
        'cmsFTP
        '
        Me.cmsFTP.BackColor = System.Drawing.Color.White
        Me.cmsFTP.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiFTPView, Me.tsmiFTPAdd, Me.tsmiFTPDelete})
        Me.cmsFTP.Name = "cmsProduct"
        Me.cmsFTP.Size = New System.Drawing.Size(111, 70)
        '
        'tsmiFTPView
        '
        Me.tsmiFTPView.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiFTPView.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiFTPView.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiFTPView.Name = "tsmiFTPView"
        Me.tsmiFTPView.Size = New System.Drawing.Size(110, 22)
        Me.tsmiFTPView.Text = "View"
        Me.tsmiFTPView.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiFTPAdd
        '
        Me.tsmiFTPAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiFTPAdd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiFTPAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiFTPAdd.Name = "tsmiFTPAdd"
        Me.tsmiFTPAdd.Size = New System.Drawing.Size(110, 22)
        Me.tsmiFTPAdd.Text = "Add"
        Me.tsmiFTPAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiFTPDelete
        '
        Me.tsmiFTPDelete.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmiFTPDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiFTPDelete.Name = "tsmiFTPDelete"
        Me.tsmiFTPDelete.Size = New System.Drawing.Size(110, 22)
        Me.tsmiFTPDelete.Text = "Delete"
        '
        'cmsOTReason
        '
        Me.cmsOTReason.BackColor = System.Drawing.Color.White
        Me.cmsOTReason.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiOTEdit, Me.tsmiOTDelete})
        Me.cmsOTReason.Name = "cmsProduct"
        Me.cmsOTReason.Size = New System.Drawing.Size(111, 48)
        '
        'tsmiOTEdit
        '
        Me.tsmiOTEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiOTEdit.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiOTEdit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiOTEdit.Name = "tsmiOTEdit"
        Me.tsmiOTEdit.Size = New System.Drawing.Size(110, 22)
        Me.tsmiOTEdit.Text = "Edit"
        Me.tsmiOTEdit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiOTDelete
        '
        Me.tsmiOTDelete.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmiOTDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiOTDelete.Name = "tsmiOTDelete"
        Me.tsmiOTDelete.Size = New System.Drawing.Size(110, 22)
        Me.tsmiOTDelete.Text = "Delete"
        '
        'frmTimeSheet
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me.lblSubHeading)
        Me.Controls.Add(Me.btnSeeMore)
        Me.Controls.Add(Me.dtpToTime)
        Me.Controls.Add(Me.lblDateRange)
        Me.Controls.Add(Me.btnEdit)
        Me.Controls.Add(Me.lblLeaveDisplay)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.btnDelete)
        Me.Controls.Add(Me.uebMyTimesheet)
        Me.Controls.Add(Me.TlStrip)
        Me.Controls.Add(Me.lblHoliday)
        Me.Controls.Add(Me.lblTmsDateTotal)
        Me.Controls.Add(Me.udvDay)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTimeSheet"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Time Sheet"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.uebccGeneral.ResumeLayout(False)
        Me.uebccGeneral.PerformLayout()
        CType(Me.pbLeave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbExpense, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbAttachment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.umvmMonth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsTimesheetDelete.ResumeLayout(False)
        CType(Me.uteNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsLeaveDelete.ResumeLayout(False)
        Me.uebccAttachment.ResumeLayout(False)
        Me.cmsAttachment.ResumeLayout(False)
        CType(Me.grdAttachment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uebccLink.ResumeLayout(False)
        CType(Me.grdLink, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uebccFTP.ResumeLayout(False)
        CType(Me.grdFTP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uebccOTReason.ResumeLayout(False)
        CType(Me.grdOTReason, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uebccExpense.ResumeLayout(False)
        CType(Me.grdExpense, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uebccSummary.ResumeLayout(False)
        CType(Me.grdProjectSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTaskSummary, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uebMyTimesheet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uebMyTimesheet.ResumeLayout(False)
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.udvDay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsAdd.ResumeLayout(False)
        CType(Me.picLock, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsSeeMore.ResumeLayout(False)
        CType(Me.epTimesheet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExplorerBarContainerControl1.ResumeLayout(False)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExplorerBarContainerControl4.ResumeLayout(False)
        CType(Me.DataGridView2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExplorerBarContainerControl2.ResumeLayout(False)
        CType(Me.DataGridView4, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExplorerBarContainerControl5.ResumeLayout(False)
        CType(Me.DataGridView5, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExplorerBarContainerControl6.ResumeLayout(False)
        Me.UltraExplorerBarContainerControl6.PerformLayout()
        CType(Me.UltraTextEditor1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataGridView6, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraExplorerBarContainerControl3.ResumeLayout(False)
        Me.UltraExplorerBarContainerControl3.PerformLayout()
        CType(Me.UltraMonthViewMulti1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        Me.cmsLink.ResumeLayout(False)
        Me.cmsFTP.ResumeLayout(False)
        Me.cmsOTReason.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
