Partial Class frmRMTimesheetDetails
 
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance39 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance91 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim _ScrollBarLook1 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance38 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance37 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRMTimesheetDetails))
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance33 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance35 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance36 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.uebccGeneral = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.pbLeave = New System.Windows.Forms.PictureBox
        Me.pbExpense = New System.Windows.Forms.PictureBox
        Me.pbAttachment = New System.Windows.Forms.PictureBox
        Me.btnPreMonth = New System.Windows.Forms.Button
        Me.btnNxtMnth = New System.Windows.Forms.Button
        Me.lblOvertimeReason = New System.Windows.Forms.Label
        Me.lblNotes = New System.Windows.Forms.Label
        Me.lblimgExpense = New System.Windows.Forms.Label
        Me.lblAtt = New System.Windows.Forms.Label
        Me.umvmMonth = New Infragistics.Win.UltraWinSchedule.UltraMonthViewMulti
        Me.UltraCalendarLook1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.lblLeave = New System.Windows.Forms.Label
        Me.llOtHrs = New System.Windows.Forms.LinkLabel
        Me.uteNotes = New Infragistics.Win.UltraWinEditors.UltraTextEditor
        Me.btnNotes = New System.Windows.Forms.Button
        Me.lblTotal = New System.Windows.Forms.Label
        Me.uebccAttachment = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.btnMnuAttachment = New System.Windows.Forms.Button
        Me.btnAddAtt = New System.Windows.Forms.Button
        Me.grdAttachment = New System.Windows.Forms.DataGridView
        Me.btnViewAtt = New System.Windows.Forms.Button
        Me.btnDelAtt = New System.Windows.Forms.Button
        Me.uebccLink = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.btnMnuLink = New System.Windows.Forms.Button
        Me.cmsAttachment = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAttachmentView = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAttachmentAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAttachmentDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.btnAddLink = New System.Windows.Forms.Button
        Me.grdLink = New System.Windows.Forms.DataGridView
        Me.btnDeleteLink = New System.Windows.Forms.Button
        Me.btnView = New System.Windows.Forms.Button
        Me.uebccFTP = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.btnMnuFTP = New System.Windows.Forms.Button
        Me.btnAddFTP = New System.Windows.Forms.Button
        Me.grdFTP = New System.Windows.Forms.DataGridView
        Me.btnViewFTP = New System.Windows.Forms.Button
        Me.btnDeleteFTP = New System.Windows.Forms.Button
        Me.uebccOTReason = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.btnMnuOTreason = New System.Windows.Forms.Button
        Me.btnDeleteOTRsn = New System.Windows.Forms.Button
        Me.grdOTReason = New System.Windows.Forms.DataGridView
        Me.btnEditOTRsn = New System.Windows.Forms.Button
        Me.uebccExpense = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.grdExpense = New System.Windows.Forms.DataGridView
        Me.lblExpStatus = New System.Windows.Forms.Label
        Me.uebccSummary = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarContainerControl
        Me.lblTaskSummary = New System.Windows.Forms.Label
        Me.lblProjectSummary = New System.Windows.Forms.Label
        Me.grdProjectSummary = New System.Windows.Forms.DataGridView
        Me.grdTaskSummary = New System.Windows.Forms.DataGridView
        Me.tvRMTimesheet = New System.Windows.Forms.TreeView
        Me.uebMyTimesheet = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.tsRMTimesheet = New System.Windows.Forms.ToolStrip
        Me.btnNew = New System.Windows.Forms.ToolStripButton
        Me.tssNew = New System.Windows.Forms.ToolStripSeparator
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.tssSave = New System.Windows.Forms.ToolStripSeparator
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel
        Me.udmRMTimesheetDetail = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._frmRMTimesheetDetailsUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmRMTimesheetDetailsUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmRMTimesheetDetailsUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmRMTimesheetDetailsUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmRMTimesheetDetailsAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.lblHoliday = New System.Windows.Forms.Label
        Me.lblLeaveDisplay = New System.Windows.Forms.Label
        Me.UltraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.udvDay = New Infragistics.Win.UltraWinSchedule.UltraDayView
        Me.cmsRMViewDetails = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiViewDetails = New System.Windows.Forms.ToolStripMenuItem
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblMonth = New System.Windows.Forms.Label
        Me.btnNext = New System.Windows.Forms.Button
        Me.lblDate = New System.Windows.Forms.Label
        Me.btnPrev = New System.Windows.Forms.Button
        Me.lblStatusRejected = New System.Windows.Forms.Label
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lblStatusApproved = New System.Windows.Forms.Label
        Me.picLock = New System.Windows.Forms.PictureBox
        Me.lblTime = New System.Windows.Forms.Label
        Me.lblSubHeading = New System.Windows.Forms.Label
        Me.ttRMTimesheet = New System.Windows.Forms.ToolTip(Me.components)
        Me.eptimesheet = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.cmsLink = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiLinkView = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiLinkAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiLinkDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsFTP = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiFTPView = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiFTPAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiFTPDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.cmsOTReason = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiOTEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiOTDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.uebccGeneral.SuspendLayout()
        CType(Me.pbLeave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbExpense, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.pbAttachment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.umvmMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.uteNotes, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uebccAttachment.SuspendLayout()
        CType(Me.grdAttachment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.uebccLink.SuspendLayout()
        Me.cmsAttachment.SuspendLayout()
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
        Me.tsRMTimesheet.SuspendLayout()
        CType(Me.udmRMTimesheetDetail, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udvDay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsRMViewDetails.SuspendLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        CType(Me.picLock, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.eptimesheet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsLink.SuspendLayout()
        Me.cmsFTP.SuspendLayout()
        Me.cmsOTReason.SuspendLayout()
        Me.SuspendLayout()
        '
        'uebccGeneral
        '
        Me.uebccGeneral.Controls.Add(Me.pbLeave)
        Me.uebccGeneral.Controls.Add(Me.pbExpense)
        Me.uebccGeneral.Controls.Add(Me.pbAttachment)
        Me.uebccGeneral.Controls.Add(Me.btnPreMonth)
        Me.uebccGeneral.Controls.Add(Me.btnNxtMnth)
        Me.uebccGeneral.Controls.Add(Me.lblOvertimeReason)
        Me.uebccGeneral.Controls.Add(Me.lblNotes)
        Me.uebccGeneral.Controls.Add(Me.lblimgExpense)
        Me.uebccGeneral.Controls.Add(Me.lblAtt)
        Me.uebccGeneral.Controls.Add(Me.umvmMonth)
        Me.uebccGeneral.Controls.Add(Me.lblLeave)
        Me.uebccGeneral.Controls.Add(Me.llOtHrs)
        Me.uebccGeneral.Controls.Add(Me.uteNotes)
        Me.uebccGeneral.Controls.Add(Me.btnNotes)
        Me.uebccGeneral.Controls.Add(Me.lblTotal)
        Me.uebccGeneral.Location = New System.Drawing.Point(6, 31)
        Me.uebccGeneral.Name = "uebccGeneral"
        Me.uebccGeneral.Size = New System.Drawing.Size(293, 510)
        Me.uebccGeneral.TabIndex = 0
        '
        'pbLeave
        '
        Me.pbLeave.BackgroundImage = My.Resources.Resources.Leave2022a
        Me.pbLeave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbLeave.Location = New System.Drawing.Point(179, 436)
        Me.pbLeave.Name = "pbLeave"
        Me.pbLeave.Size = New System.Drawing.Size(25, 25)
        Me.pbLeave.TabIndex = 669
        Me.pbLeave.TabStop = False
        Me.ttRMTimesheet.SetToolTip(Me.pbLeave, "Leave")
        '
        'pbExpense
        '
        Me.pbExpense.BackgroundImage = My.Resources.Resources.Expense2022a
        Me.pbExpense.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbExpense.Location = New System.Drawing.Point(103, 436)
        Me.pbExpense.Name = "pbExpense"
        Me.pbExpense.Size = New System.Drawing.Size(25, 25)
        Me.pbExpense.TabIndex = 668
        Me.pbExpense.TabStop = False
        Me.ttRMTimesheet.SetToolTip(Me.pbExpense, "Expense")
        '
        'pbAttachment
        '
        Me.pbAttachment.BackgroundImage = My.Resources.Resources.Attachment2022
        Me.pbAttachment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbAttachment.Location = New System.Drawing.Point(27, 436)
        Me.pbAttachment.Name = "pbAttachment"
        Me.pbAttachment.Size = New System.Drawing.Size(25, 25)
        Me.pbAttachment.TabIndex = 667
        Me.pbAttachment.TabStop = False
        Me.ttRMTimesheet.SetToolTip(Me.pbAttachment, "Attachment")
        '
        'btnPreMonth
        '
        Me.btnPreMonth.BackgroundImage = My.Resources.Resources.left2022b16
        Me.btnPreMonth.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPreMonth.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnPreMonth.FlatAppearance.BorderSize = 0
        Me.btnPreMonth.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnPreMonth.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnPreMonth.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnPreMonth.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreMonth.Location = New System.Drawing.Point(4, 1)
        Me.btnPreMonth.Name = "btnPreMonth"
        Me.btnPreMonth.Size = New System.Drawing.Size(16, 16)
        Me.btnPreMonth.TabIndex = 663
        Me.ttRMTimesheet.SetToolTip(Me.btnPreMonth, "Previous")
        Me.btnPreMonth.UseVisualStyleBackColor = True
        '
        'btnNxtMnth
        '
        Me.btnNxtMnth.BackgroundImage = My.Resources.Resources.right2022b16
        Me.btnNxtMnth.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNxtMnth.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnNxtMnth.FlatAppearance.BorderSize = 0
        Me.btnNxtMnth.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnNxtMnth.FlatAppearance.MouseDownBackColor = System.Drawing.Color.White
        Me.btnNxtMnth.FlatAppearance.MouseOverBackColor = System.Drawing.Color.White
        Me.btnNxtMnth.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNxtMnth.Location = New System.Drawing.Point(269, 1)
        Me.btnNxtMnth.Name = "btnNxtMnth"
        Me.btnNxtMnth.Size = New System.Drawing.Size(16, 16)
        Me.btnNxtMnth.TabIndex = 662
        Me.ttRMTimesheet.SetToolTip(Me.btnNxtMnth, "Next")
        Me.btnNxtMnth.UseVisualStyleBackColor = True
        '
        'lblOvertimeReason
        '
        Me.lblOvertimeReason.AutoEllipsis = True
        Me.lblOvertimeReason.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblOvertimeReason.ForeColor = System.Drawing.Color.Black
        Me.lblOvertimeReason.Location = New System.Drawing.Point(27, 398)
        Me.lblOvertimeReason.Name = "lblOvertimeReason"
        Me.lblOvertimeReason.Size = New System.Drawing.Size(240, 18)
        Me.lblOvertimeReason.TabIndex = 632
        '
        'lblNotes
        '
        Me.lblNotes.AutoSize = True
        Me.lblNotes.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.lblNotes.ForeColor = System.Drawing.Color.DimGray
        Me.lblNotes.Location = New System.Drawing.Point(25, 172)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(46, 16)
        Me.lblNotes.TabIndex = 623
        Me.lblNotes.Text = "Notes"
        '
        'lblimgExpense
        '
        Me.lblimgExpense.BackColor = System.Drawing.Color.Transparent
        Me.lblimgExpense.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblimgExpense.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblimgExpense.Location = New System.Drawing.Point(85, 472)
        Me.lblimgExpense.Name = "lblimgExpense"
        Me.lblimgExpense.Size = New System.Drawing.Size(60, 28)
        Me.lblimgExpense.TabIndex = 623
        Me.lblimgExpense.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ttRMTimesheet.SetToolTip(Me.lblimgExpense, "Expense")
        '
        'lblAtt
        '
        Me.lblAtt.BackColor = System.Drawing.Color.Transparent
        Me.lblAtt.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAtt.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAtt.Location = New System.Drawing.Point(9, 472)
        Me.lblAtt.Name = "lblAtt"
        Me.lblAtt.Size = New System.Drawing.Size(60, 28)
        Me.lblAtt.TabIndex = 626
        Me.lblAtt.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ttRMTimesheet.SetToolTip(Me.lblAtt, "Attachment")
        '
        'umvmMonth
        '
        Appearance39.BackColor = System.Drawing.Color.White
        Appearance39.BackColor2 = System.Drawing.Color.White
        Appearance39.BackGradientAlignment = Infragistics.Win.GradientAlignment.Container
        Appearance39.BorderColor = System.Drawing.Color.Transparent
        Appearance39.FontData.SizeInPoints = 10.25!
        Appearance39.ForeColor = System.Drawing.Color.Black
        Me.umvmMonth.Appearance = Appearance39
        Me.umvmMonth.BackColor = System.Drawing.Color.White
        Me.umvmMonth.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.umvmMonth.BorderStyleDay = Infragistics.Win.UIElementBorderStyle.None
        Me.umvmMonth.CalendarLook = Me.UltraCalendarLook1
        Me.umvmMonth.DayDisplayStyle = Infragistics.Win.UltraWinSchedule.DayDisplayStyle.Always
        Me.umvmMonth.DayOfWeekCaptionStyle = Infragistics.Win.UltraWinSchedule.DayOfWeekCaptionStyle.AboveWeekNumber
        Me.umvmMonth.Location = New System.Drawing.Point(-4, -1)
        Me.umvmMonth.MonthHeaderPadding = New System.Drawing.Size(1, 1)
        Appearance42.BackColor = System.Drawing.Color.White
        Appearance42.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.umvmMonth.MonthPopupAppearance = Appearance42
        Me.umvmMonth.Name = "umvmMonth"
        Me.umvmMonth.PlaceHoldersVisible = True
        Me.umvmMonth.Size = New System.Drawing.Size(295, 165)
        Me.umvmMonth.TabIndex = 14
        Me.umvmMonth.TabStop = False
        Me.umvmMonth.TrailingDaysVisible = False
        Me.umvmMonth.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraCalendarLook1
        '
        Appearance91.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Appearance91.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance91.FontData.BoldAsString = "False"
        Appearance91.FontData.Name = "Verdana"
        Appearance91.FontData.SizeInPoints = 9.75!
        Me.UltraCalendarLook1.AppointmentAppearance = Appearance91
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance1.FontData.Name = "Verdana"
        Appearance1.FontData.SizeInPoints = 10.0!
        Me.UltraCalendarLook1.DayHeaderAppearance = Appearance1
        Appearance2.BackColor = System.Drawing.Color.Transparent
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.FontData.Name = "Verdana"
        Appearance2.FontData.SizeInPoints = 10.0!
        Me.UltraCalendarLook1.MonthHeaderAppearance = Appearance2
        Appearance41.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        _ScrollBarLook1.Appearance = Appearance41
        Appearance40.BorderAlpha = Infragistics.Win.Alpha.Transparent
        _ScrollBarLook1.AppearanceVertical = Appearance40
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        _ScrollBarLook1.ButtonAppearance = Appearance4
        Appearance38.BackColor = System.Drawing.Color.Gainsboro
        Appearance38.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance38.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance38.BorderColor = System.Drawing.Color.WhiteSmoke
        _ScrollBarLook1.ThumbAppearance = Appearance38
        Appearance44.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Appearance44.BackGradientStyle = Infragistics.Win.GradientStyle.None
        _ScrollBarLook1.TrackAppearance = Appearance44
        _ScrollBarLook1.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.Office2003
        Me.UltraCalendarLook1.ScrollBarLook = _ScrollBarLook1
        Appearance45.BackColor = System.Drawing.Color.LightGray
        Me.UltraCalendarLook1.SelectedDayAppearance = Appearance45
        Me.UltraCalendarLook1.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Office2003
        Appearance37.FontData.BoldAsString = "False"
        Appearance37.FontData.SizeInPoints = 10.0!
        Me.UltraCalendarLook1.WeekAppearance = Appearance37
        '
        'lblLeave
        '
        Me.lblLeave.BackColor = System.Drawing.Color.Transparent
        Me.lblLeave.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblLeave.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLeave.Location = New System.Drawing.Point(161, 472)
        Me.lblLeave.Name = "lblLeave"
        Me.lblLeave.Size = New System.Drawing.Size(60, 28)
        Me.lblLeave.TabIndex = 625
        Me.lblLeave.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ttRMTimesheet.SetToolTip(Me.lblLeave, "Leave")
        '
        'llOtHrs
        '
        Me.llOtHrs.AutoSize = True
        Me.llOtHrs.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llOtHrs.ForeColor = System.Drawing.Color.Maroon
        Me.llOtHrs.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llOtHrs.LinkColor = System.Drawing.Color.Black
        Me.llOtHrs.Location = New System.Drawing.Point(27, 372)
        Me.llOtHrs.Name = "llOtHrs"
        Me.llOtHrs.Size = New System.Drawing.Size(97, 18)
        Me.llOtHrs.TabIndex = 622
        Me.llOtHrs.TabStop = True
        Me.llOtHrs.Text = "OT hrs      0"
        '
        'uteNotes
        '
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.BorderColor = System.Drawing.Color.DarkGray
        Me.uteNotes.Appearance = Appearance3
        Me.uteNotes.BackColor = System.Drawing.Color.White
        Me.uteNotes.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.uteNotes.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.uteNotes.Location = New System.Drawing.Point(26, 191)
        Me.uteNotes.Multiline = True
        Me.uteNotes.Name = "uteNotes"
        Me.uteNotes.ReadOnly = True
        Me.uteNotes.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.uteNotes.Size = New System.Drawing.Size(242, 137)
        Me.uteNotes.TabIndex = 604
        Me.uteNotes.UseFlatMode = Infragistics.Win.DefaultableBoolean.[True]
        Me.uteNotes.UseOsThemes = Infragistics.Win.DefaultableBoolean.[True]
        '
        'btnNotes
        '
        Me.btnNotes.BackgroundImage = My.Resources.Resources.Notes2022
        Me.btnNotes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNotes.FlatAppearance.BorderSize = 0
        Me.btnNotes.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnNotes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNotes.Location = New System.Drawing.Point(240, 160)
        Me.btnNotes.Name = "btnNotes"
        Me.btnNotes.Size = New System.Drawing.Size(27, 30)
        Me.btnNotes.TabIndex = 622
        Me.btnNotes.UseVisualStyleBackColor = True
        Me.btnNotes.Visible = False
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.Black
        Me.lblTotal.Location = New System.Drawing.Point(27, 346)
        Me.lblTotal.Name = "lblTotal"
        Me.lblTotal.Size = New System.Drawing.Size(96, 18)
        Me.lblTotal.TabIndex = 67
        Me.lblTotal.Text = "Total hrs   0"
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
        Me.uebccAttachment.Size = New System.Drawing.Size(293, 503)
        Me.uebccAttachment.TabIndex = 1
        Me.uebccAttachment.Visible = False
        '
        'btnMnuAttachment
        '
        Me.btnMnuAttachment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMnuAttachment.BackgroundImage = My.Resources.Resources.more2022
        Me.btnMnuAttachment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMnuAttachment.FlatAppearance.BorderSize = 0
        Me.btnMnuAttachment.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnMnuAttachment.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMnuAttachment.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMnuAttachment.ForeColor = System.Drawing.Color.Black
        Me.btnMnuAttachment.Location = New System.Drawing.Point(244, 3)
        Me.btnMnuAttachment.Name = "btnMnuAttachment"
        Me.btnMnuAttachment.Size = New System.Drawing.Size(24, 24)
        Me.btnMnuAttachment.TabIndex = 630
        Me.btnMnuAttachment.UseVisualStyleBackColor = True
        '
        'btnAddAtt
        '
        Me.btnAddAtt.BackgroundImage = My.Resources.Resources.add
        Me.btnAddAtt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddAtt.FlatAppearance.BorderSize = 0
        Me.btnAddAtt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnAddAtt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddAtt.Location = New System.Drawing.Point(145, 3)
        Me.btnAddAtt.Name = "btnAddAtt"
        Me.btnAddAtt.Size = New System.Drawing.Size(20, 20)
        Me.btnAddAtt.TabIndex = 625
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
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdAttachment.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdAttachment.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdAttachment.EnableHeadersVisualStyles = False
        Me.grdAttachment.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdAttachment.Location = New System.Drawing.Point(17, 29)
        Me.grdAttachment.MultiSelect = False
        Me.grdAttachment.Name = "grdAttachment"
        Me.grdAttachment.ReadOnly = True
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdAttachment.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.grdAttachment.RowHeadersVisible = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        Me.grdAttachment.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.grdAttachment.RowTemplate.Height = 20
        Me.grdAttachment.RowTemplate.ReadOnly = True
        Me.grdAttachment.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdAttachment.Size = New System.Drawing.Size(251, 452)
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
        Me.btnViewAtt.Location = New System.Drawing.Point(114, 3)
        Me.btnViewAtt.Name = "btnViewAtt"
        Me.btnViewAtt.Size = New System.Drawing.Size(25, 20)
        Me.btnViewAtt.TabIndex = 623
        Me.ttRMTimesheet.SetToolTip(Me.btnViewAtt, "View Attachment")
        Me.btnViewAtt.UseVisualStyleBackColor = True
        Me.btnViewAtt.Visible = False
        '
        'btnDelAtt
        '
        Me.btnDelAtt.BackgroundImage = My.Resources.Resources.trash_bin
        Me.btnDelAtt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDelAtt.FlatAppearance.BorderSize = 0
        Me.btnDelAtt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnDelAtt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelAtt.Location = New System.Drawing.Point(171, 3)
        Me.btnDelAtt.Name = "btnDelAtt"
        Me.btnDelAtt.Size = New System.Drawing.Size(17, 20)
        Me.btnDelAtt.TabIndex = 627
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
        Me.uebccLink.Size = New System.Drawing.Size(293, 503)
        Me.uebccLink.TabIndex = 6
        Me.uebccLink.Visible = False
        '
        'btnMnuLink
        '
        Me.btnMnuLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMnuLink.BackgroundImage = My.Resources.Resources.more2022
        Me.btnMnuLink.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMnuLink.ContextMenuStrip = Me.cmsLink
        Me.btnMnuLink.FlatAppearance.BorderSize = 0
        Me.btnMnuLink.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnMnuLink.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMnuLink.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMnuLink.ForeColor = System.Drawing.Color.Black
        Me.btnMnuLink.Location = New System.Drawing.Point(241, 2)
        Me.btnMnuLink.Name = "btnMnuLink"
        Me.btnMnuLink.Size = New System.Drawing.Size(24, 24)
        Me.btnMnuLink.TabIndex = 631
        Me.btnMnuLink.UseVisualStyleBackColor = True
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
        Me.tsmiAttachmentAdd.Visible = False
        '
        'tsmiAttachmentDelete
        '
        Me.tsmiAttachmentDelete.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmiAttachmentDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiAttachmentDelete.Name = "tsmiAttachmentDelete"
        Me.tsmiAttachmentDelete.Size = New System.Drawing.Size(110, 22)
        Me.tsmiAttachmentDelete.Text = "Delete"
        Me.tsmiAttachmentDelete.Visible = False
        '
        'btnAddLink
        '
        Me.btnAddLink.BackgroundImage = My.Resources.Resources.add
        Me.btnAddLink.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddLink.FlatAppearance.BorderSize = 0
        Me.btnAddLink.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnAddLink.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddLink.Location = New System.Drawing.Point(171, 2)
        Me.btnAddLink.Name = "btnAddLink"
        Me.btnAddLink.Size = New System.Drawing.Size(20, 20)
        Me.btnAddLink.TabIndex = 615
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
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdLink.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.grdLink.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdLink.EnableHeadersVisualStyles = False
        Me.grdLink.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdLink.Location = New System.Drawing.Point(17, 29)
        Me.grdLink.MultiSelect = False
        Me.grdLink.Name = "grdLink"
        Me.grdLink.ReadOnly = True
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdLink.RowHeadersDefaultCellStyle = DataGridViewCellStyle10
        Me.grdLink.RowHeadersVisible = False
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        Me.grdLink.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.grdLink.RowTemplate.Height = 20
        Me.grdLink.RowTemplate.ReadOnly = True
        Me.grdLink.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdLink.Size = New System.Drawing.Size(251, 452)
        Me.grdLink.StandardTab = True
        Me.grdLink.TabIndex = 614
        '
        'btnDeleteLink
        '
        Me.btnDeleteLink.BackgroundImage = My.Resources.Resources.trash_bin
        Me.btnDeleteLink.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDeleteLink.FlatAppearance.BorderSize = 0
        Me.btnDeleteLink.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnDeleteLink.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteLink.Location = New System.Drawing.Point(197, 2)
        Me.btnDeleteLink.Name = "btnDeleteLink"
        Me.btnDeleteLink.Size = New System.Drawing.Size(17, 20)
        Me.btnDeleteLink.TabIndex = 617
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
        Me.btnView.Location = New System.Drawing.Point(140, 2)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(25, 20)
        Me.btnView.TabIndex = 613
        Me.ttRMTimesheet.SetToolTip(Me.btnView, "View Link")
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
        Me.uebccFTP.Size = New System.Drawing.Size(293, 503)
        Me.uebccFTP.TabIndex = 5
        Me.uebccFTP.Visible = False
        '
        'btnMnuFTP
        '
        Me.btnMnuFTP.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMnuFTP.BackgroundImage = My.Resources.Resources.more2022
        Me.btnMnuFTP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMnuFTP.ContextMenuStrip = Me.cmsFTP
        Me.btnMnuFTP.FlatAppearance.BorderSize = 0
        Me.btnMnuFTP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnMnuFTP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMnuFTP.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMnuFTP.ForeColor = System.Drawing.Color.Black
        Me.btnMnuFTP.Location = New System.Drawing.Point(244, 4)
        Me.btnMnuFTP.Name = "btnMnuFTP"
        Me.btnMnuFTP.Size = New System.Drawing.Size(24, 24)
        Me.btnMnuFTP.TabIndex = 635
        Me.btnMnuFTP.UseVisualStyleBackColor = True
        '
        'btnAddFTP
        '
        Me.btnAddFTP.BackgroundImage = My.Resources.Resources.add
        Me.btnAddFTP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddFTP.FlatAppearance.BorderSize = 0
        Me.btnAddFTP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnAddFTP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddFTP.Location = New System.Drawing.Point(157, 3)
        Me.btnAddFTP.Name = "btnAddFTP"
        Me.btnAddFTP.Size = New System.Drawing.Size(20, 20)
        Me.btnAddFTP.TabIndex = 630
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
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdFTP.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.grdFTP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdFTP.EnableHeadersVisualStyles = False
        Me.grdFTP.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdFTP.Location = New System.Drawing.Point(17, 29)
        Me.grdFTP.MultiSelect = False
        Me.grdFTP.Name = "grdFTP"
        Me.grdFTP.ReadOnly = True
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdFTP.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.grdFTP.RowHeadersVisible = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        Me.grdFTP.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.grdFTP.RowTemplate.Height = 20
        Me.grdFTP.RowTemplate.ReadOnly = True
        Me.grdFTP.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdFTP.Size = New System.Drawing.Size(251, 452)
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
        Me.btnViewFTP.Location = New System.Drawing.Point(126, 3)
        Me.btnViewFTP.Name = "btnViewFTP"
        Me.btnViewFTP.Size = New System.Drawing.Size(25, 20)
        Me.btnViewFTP.TabIndex = 628
        Me.ttRMTimesheet.SetToolTip(Me.btnViewFTP, "View FTP")
        Me.btnViewFTP.UseVisualStyleBackColor = True
        Me.btnViewFTP.Visible = False
        '
        'btnDeleteFTP
        '
        Me.btnDeleteFTP.BackgroundImage = My.Resources.Resources.trash_bin
        Me.btnDeleteFTP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDeleteFTP.FlatAppearance.BorderSize = 0
        Me.btnDeleteFTP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnDeleteFTP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteFTP.Location = New System.Drawing.Point(183, 3)
        Me.btnDeleteFTP.Name = "btnDeleteFTP"
        Me.btnDeleteFTP.Size = New System.Drawing.Size(17, 20)
        Me.btnDeleteFTP.TabIndex = 632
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
        Me.uebccOTReason.Size = New System.Drawing.Size(293, 503)
        Me.uebccOTReason.TabIndex = 4
        Me.uebccOTReason.Visible = False
        '
        'btnMnuOTreason
        '
        Me.btnMnuOTreason.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMnuOTreason.BackgroundImage = My.Resources.Resources.more2022
        Me.btnMnuOTreason.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMnuOTreason.ContextMenuStrip = Me.cmsOTReason
        Me.btnMnuOTreason.FlatAppearance.BorderSize = 0
        Me.btnMnuOTreason.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnMnuOTreason.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMnuOTreason.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMnuOTreason.ForeColor = System.Drawing.Color.Black
        Me.btnMnuOTreason.Location = New System.Drawing.Point(244, 3)
        Me.btnMnuOTreason.Name = "btnMnuOTreason"
        Me.btnMnuOTreason.Size = New System.Drawing.Size(24, 24)
        Me.btnMnuOTreason.TabIndex = 635
        Me.btnMnuOTreason.UseVisualStyleBackColor = True
        Me.btnMnuOTreason.Visible = False
        '
        'btnDeleteOTRsn
        '
        Me.btnDeleteOTRsn.BackgroundImage = My.Resources.Resources.trash_bin
        Me.btnDeleteOTRsn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDeleteOTRsn.FlatAppearance.BorderSize = 0
        Me.btnDeleteOTRsn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnDeleteOTRsn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteOTRsn.Location = New System.Drawing.Point(171, 3)
        Me.btnDeleteOTRsn.Name = "btnDeleteOTRsn"
        Me.btnDeleteOTRsn.Size = New System.Drawing.Size(17, 20)
        Me.btnDeleteOTRsn.TabIndex = 623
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
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdOTReason.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.grdOTReason.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdOTReason.EnableHeadersVisualStyles = False
        Me.grdOTReason.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdOTReason.Location = New System.Drawing.Point(17, 29)
        Me.grdOTReason.MultiSelect = False
        Me.grdOTReason.Name = "grdOTReason"
        Me.grdOTReason.ReadOnly = True
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdOTReason.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.grdOTReason.RowHeadersVisible = False
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.Black
        Me.grdOTReason.RowsDefaultCellStyle = DataGridViewCellStyle11
        Me.grdOTReason.RowTemplate.Height = 20
        Me.grdOTReason.RowTemplate.ReadOnly = True
        Me.grdOTReason.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdOTReason.Size = New System.Drawing.Size(251, 452)
        Me.grdOTReason.StandardTab = True
        Me.grdOTReason.TabIndex = 606
        '
        'btnEditOTRsn
        '
        Me.btnEditOTRsn.BackgroundImage = My.Resources.Resources.edit
        Me.btnEditOTRsn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEditOTRsn.FlatAppearance.BorderSize = 0
        Me.btnEditOTRsn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnEditOTRsn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEditOTRsn.Location = New System.Drawing.Point(145, 2)
        Me.btnEditOTRsn.Name = "btnEditOTRsn"
        Me.btnEditOTRsn.Size = New System.Drawing.Size(20, 20)
        Me.btnEditOTRsn.TabIndex = 622
        Me.btnEditOTRsn.UseVisualStyleBackColor = True
        Me.btnEditOTRsn.Visible = False
        '
        'uebccExpense
        '
        Me.uebccExpense.Controls.Add(Me.grdExpense)
        Me.uebccExpense.Controls.Add(Me.lblExpStatus)
        Me.uebccExpense.Location = New System.Drawing.Point(-10000, -10000)
        Me.uebccExpense.Name = "uebccExpense"
        Me.uebccExpense.Size = New System.Drawing.Size(293, 510)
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
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdExpense.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.grdExpense.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdExpense.EnableHeadersVisualStyles = False
        Me.grdExpense.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdExpense.Location = New System.Drawing.Point(17, 29)
        Me.grdExpense.MultiSelect = False
        Me.grdExpense.Name = "grdExpense"
        Me.grdExpense.ReadOnly = True
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdExpense.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.grdExpense.RowHeadersVisible = False
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.Black
        Me.grdExpense.RowsDefaultCellStyle = DataGridViewCellStyle14
        Me.grdExpense.RowTemplate.Height = 20
        Me.grdExpense.RowTemplate.ReadOnly = True
        Me.grdExpense.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdExpense.Size = New System.Drawing.Size(251, 459)
        Me.grdExpense.StandardTab = True
        Me.grdExpense.TabIndex = 606
        '
        'lblExpStatus
        '
        Me.lblExpStatus.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblExpStatus.ForeColor = System.Drawing.Color.Maroon
        Me.lblExpStatus.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblExpStatus.Location = New System.Drawing.Point(74, 3)
        Me.lblExpStatus.Name = "lblExpStatus"
        Me.lblExpStatus.Size = New System.Drawing.Size(136, 20)
        Me.lblExpStatus.TabIndex = 627
        Me.lblExpStatus.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.lblExpStatus.Visible = False
        '
        'uebccSummary
        '
        Me.uebccSummary.Controls.Add(Me.lblTaskSummary)
        Me.uebccSummary.Controls.Add(Me.lblProjectSummary)
        Me.uebccSummary.Controls.Add(Me.grdProjectSummary)
        Me.uebccSummary.Controls.Add(Me.grdTaskSummary)
        Me.uebccSummary.Location = New System.Drawing.Point(-10000, -10000)
        Me.uebccSummary.Name = "uebccSummary"
        Me.uebccSummary.Size = New System.Drawing.Size(293, 458)
        Me.uebccSummary.TabIndex = 2
        Me.uebccSummary.Visible = False
        '
        'lblTaskSummary
        '
        Me.lblTaskSummary.BackColor = System.Drawing.Color.Transparent
        Me.lblTaskSummary.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblTaskSummary.ForeColor = System.Drawing.Color.DimGray
        Me.lblTaskSummary.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTaskSummary.Location = New System.Drawing.Point(17, 266)
        Me.lblTaskSummary.Name = "lblTaskSummary"
        Me.lblTaskSummary.Size = New System.Drawing.Size(109, 20)
        Me.lblTaskSummary.TabIndex = 639
        Me.lblTaskSummary.Text = "Task Summary"
        '
        'lblProjectSummary
        '
        Me.lblProjectSummary.BackColor = System.Drawing.Color.Transparent
        Me.lblProjectSummary.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold)
        Me.lblProjectSummary.ForeColor = System.Drawing.Color.DimGray
        Me.lblProjectSummary.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblProjectSummary.Location = New System.Drawing.Point(17, 29)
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
        Me.grdProjectSummary.BackgroundColor = System.Drawing.Color.White
        Me.grdProjectSummary.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdProjectSummary.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdProjectSummary.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdProjectSummary.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.grdProjectSummary.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdProjectSummary.EnableHeadersVisualStyles = False
        Me.grdProjectSummary.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdProjectSummary.Location = New System.Drawing.Point(17, 52)
        Me.grdProjectSummary.Name = "grdProjectSummary"
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdProjectSummary.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.grdProjectSummary.RowHeadersVisible = False
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.Black
        Me.grdProjectSummary.RowsDefaultCellStyle = DataGridViewCellStyle19
        Me.grdProjectSummary.RowTemplate.Height = 20
        Me.grdProjectSummary.RowTemplate.ReadOnly = True
        Me.grdProjectSummary.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdProjectSummary.Size = New System.Drawing.Size(248, 145)
        Me.grdProjectSummary.StandardTab = True
        Me.grdProjectSummary.TabIndex = 63
        '
        'grdTaskSummary
        '
        Me.grdTaskSummary.AllowUserToAddRows = False
        Me.grdTaskSummary.AllowUserToDeleteRows = False
        Me.grdTaskSummary.AllowUserToResizeRows = False
        Me.grdTaskSummary.BackgroundColor = System.Drawing.Color.White
        Me.grdTaskSummary.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdTaskSummary.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdTaskSummary.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle20.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle20.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle20.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle20.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdTaskSummary.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.grdTaskSummary.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdTaskSummary.EnableHeadersVisualStyles = False
        Me.grdTaskSummary.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdTaskSummary.Location = New System.Drawing.Point(17, 289)
        Me.grdTaskSummary.Name = "grdTaskSummary"
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdTaskSummary.RowHeadersDefaultCellStyle = DataGridViewCellStyle21
        Me.grdTaskSummary.RowHeadersVisible = False
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle22.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.Color.Black
        Me.grdTaskSummary.RowsDefaultCellStyle = DataGridViewCellStyle22
        Me.grdTaskSummary.RowTemplate.Height = 20
        Me.grdTaskSummary.RowTemplate.ReadOnly = True
        Me.grdTaskSummary.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdTaskSummary.Size = New System.Drawing.Size(248, 145)
        Me.grdTaskSummary.TabIndex = 64
        '
        'tvRMTimesheet
        '
        Me.tvRMTimesheet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tvRMTimesheet.BackColor = System.Drawing.Color.White
        Me.tvRMTimesheet.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvRMTimesheet.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.tvRMTimesheet.ForeColor = System.Drawing.Color.Black
        Me.tvRMTimesheet.HideSelection = False
        Me.tvRMTimesheet.LineColor = System.Drawing.Color.Gainsboro
        Me.tvRMTimesheet.Location = New System.Drawing.Point(2, 110)
        Me.tvRMTimesheet.Name = "tvRMTimesheet"
        Me.tvRMTimesheet.Size = New System.Drawing.Size(244, 632)
        Me.tvRMTimesheet.TabIndex = 17
        '
        'uebMyTimesheet
        '
        Me.uebMyTimesheet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance16.BackColor = System.Drawing.Color.White
        Me.uebMyTimesheet.Appearance = Appearance16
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
        UltraExplorerBarGroup5.Visible = False
        UltraExplorerBarGroup6.Container = Me.uebccExpense
        UltraExplorerBarGroup6.Text = "Expense"
        UltraExplorerBarGroup7.Container = Me.uebccSummary
        UltraExplorerBarGroup7.Expanded = False
        UltraExplorerBarGroup7.Text = "Summary"
        Me.uebMyTimesheet.Groups.AddRange(New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup() {UltraExplorerBarGroup1, UltraExplorerBarGroup2, UltraExplorerBarGroup3, UltraExplorerBarGroup4, UltraExplorerBarGroup5, UltraExplorerBarGroup6, UltraExplorerBarGroup7})
        Appearance28.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance28.ForeColor = System.Drawing.Color.White
        Me.uebMyTimesheet.GroupSettings.AppearancesSmall.ActiveAppearance = Appearance28
        Appearance27.BackColor = System.Drawing.Color.White
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.uebMyTimesheet.GroupSettings.AppearancesSmall.Appearance = Appearance27
        Appearance29.BackColor = System.Drawing.Color.White
        Appearance29.BackColor2 = System.Drawing.Color.White
        Appearance29.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance29.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance29.FontData.BoldAsString = "True"
        Appearance29.FontData.Name = "Verdana"
        Appearance29.FontData.SizeInPoints = 10.0!
        Appearance29.ForeColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance29.TextHAlignAsString = "Left"
        Me.uebMyTimesheet.GroupSettings.AppearancesSmall.HeaderAppearance = Appearance29
        Appearance19.ForeColor = System.Drawing.Color.Black
        Me.uebMyTimesheet.GroupSettings.AppearancesSmall.HeaderHotTrackAppearance = Appearance19
        Appearance33.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.uebMyTimesheet.GroupSettings.AppearancesSmall.HotTrackAppearance = Appearance33
        Appearance30.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance30.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance30.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance30.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance30.ForeColor = System.Drawing.Color.White
        Me.uebMyTimesheet.GroupSettings.AppearancesSmall.SelectedHeaderAppearance = Appearance30
        Me.uebMyTimesheet.GroupSettings.HeaderButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003ToolbarButton
        Me.uebMyTimesheet.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.ControlContainer
        Me.uebMyTimesheet.Location = New System.Drawing.Point(729, 46)
        Me.uebMyTimesheet.Name = "uebMyTimesheet"
        Appearance26.BackColor = System.Drawing.Color.White
        Appearance26.BackColor2 = System.Drawing.Color.Silver
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.uebMyTimesheet.NavigationOverflowButtonAreaAppearance = Appearance26
        Appearance10.BackColor = System.Drawing.Color.Gray
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Me.uebMyTimesheet.NavigationSplitterAppearance = Appearance10
        Me.uebMyTimesheet.ShowDefaultContextMenu = False
        Me.uebMyTimesheet.Size = New System.Drawing.Size(305, 697)
        Me.uebMyTimesheet.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.ExplorerBar
        Me.uebMyTimesheet.TabIndex = 637
        '
        'tsRMTimesheet
        '
        Me.tsRMTimesheet.BackColor = System.Drawing.Color.White
        Me.tsRMTimesheet.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsRMTimesheet.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsRMTimesheet.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsRMTimesheet.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.tssNew, Me.btnSave, Me.tssSave, Me.btnClose, Me.tsptitle})
        Me.tsRMTimesheet.Location = New System.Drawing.Point(0, 0)
        Me.tsRMTimesheet.Name = "tsRMTimesheet"
        Me.tsRMTimesheet.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsRMTimesheet.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsRMTimesheet.Size = New System.Drawing.Size(1028, 37)
        Me.tsRMTimesheet.TabIndex = 15
        Me.tsRMTimesheet.Text = "ToolStrip"
        '
        'btnNew
        '
        Me.btnNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNew.Image = My.Resources.Resources.New2022
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnNew.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnNew.Size = New System.Drawing.Size(46, 41)
        Me.btnNew.Text = "New"
        Me.btnNew.Visible = False
        '
        'tssNew
        '
        Me.tssNew.Name = "tssNew"
        Me.tssNew.Size = New System.Drawing.Size(6, 45)
        Me.tssNew.Visible = False
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save2022
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnSave.Size = New System.Drawing.Size(55, 41)
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSave.Visible = False
        '
        'tssSave
        '
        Me.tssSave.Name = "tssSave"
        Me.tssSave.Size = New System.Drawing.Size(6, 27)
        Me.tssSave.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 23)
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
        Me.tsptitle.Size = New System.Drawing.Size(118, 25)
        Me.tsptitle.Text = "RM Timesheet"
        '
        'udmRMTimesheetDetail
        '
        Me.udmRMTimesheetDetail.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.Normal
        Me.udmRMTimesheetDetail.AutoHideDelay = 100
        Me.udmRMTimesheetDetail.BorderStyleSplitterBars = Infragistics.Win.UIElementBorderStyle.None
        Me.udmRMTimesheetDetail.CaptionButtonStyle = Infragistics.Win.UIElementButtonStyle.FlatBorderless
        Me.udmRMTimesheetDetail.CaptionStyle = Infragistics.Win.UltraWinDock.CaptionStyle.Office2007
        Me.udmRMTimesheetDetail.HostControl = Me
        Me.udmRMTimesheetDetail.ShowCloseButton = False
        Me.udmRMTimesheetDetail.ShowDisabledButtons = False
        Me.udmRMTimesheetDetail.ShowMenuButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.udmRMTimesheetDetail.ShowPinButton = False
        Appearance46.BackColor = System.Drawing.Color.Silver
        Me.udmRMTimesheetDetail.SplitterBarAppearance = Appearance46
        Me.udmRMTimesheetDetail.SplitterBarWidth = 2
        Appearance43.BackColor = System.Drawing.Color.Silver
        Me.udmRMTimesheetDetail.UnpinnedTabAreaAppearance = Appearance43
        Me.udmRMTimesheetDetail.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.Office2003
        '
        '_frmRMTimesheetDetailsUnpinnedTabAreaLeft
        '
        Me._frmRMTimesheetDetailsUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._frmRMTimesheetDetailsUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmRMTimesheetDetailsUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 55)
        Me._frmRMTimesheetDetailsUnpinnedTabAreaLeft.Name = "_frmRMTimesheetDetailsUnpinnedTabAreaLeft"
        Me._frmRMTimesheetDetailsUnpinnedTabAreaLeft.Owner = Me.udmRMTimesheetDetail
        Me._frmRMTimesheetDetailsUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 691)
        Me._frmRMTimesheetDetailsUnpinnedTabAreaLeft.TabIndex = 18
        '
        '_frmRMTimesheetDetailsUnpinnedTabAreaRight
        '
        Me._frmRMTimesheetDetailsUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._frmRMTimesheetDetailsUnpinnedTabAreaRight.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmRMTimesheetDetailsUnpinnedTabAreaRight.Location = New System.Drawing.Point(1028, 55)
        Me._frmRMTimesheetDetailsUnpinnedTabAreaRight.Name = "_frmRMTimesheetDetailsUnpinnedTabAreaRight"
        Me._frmRMTimesheetDetailsUnpinnedTabAreaRight.Owner = Me.udmRMTimesheetDetail
        Me._frmRMTimesheetDetailsUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 691)
        Me._frmRMTimesheetDetailsUnpinnedTabAreaRight.TabIndex = 19
        '
        '_frmRMTimesheetDetailsUnpinnedTabAreaTop
        '
        Me._frmRMTimesheetDetailsUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._frmRMTimesheetDetailsUnpinnedTabAreaTop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmRMTimesheetDetailsUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 55)
        Me._frmRMTimesheetDetailsUnpinnedTabAreaTop.Name = "_frmRMTimesheetDetailsUnpinnedTabAreaTop"
        Me._frmRMTimesheetDetailsUnpinnedTabAreaTop.Owner = Me.udmRMTimesheetDetail
        Me._frmRMTimesheetDetailsUnpinnedTabAreaTop.Size = New System.Drawing.Size(1028, 0)
        Me._frmRMTimesheetDetailsUnpinnedTabAreaTop.TabIndex = 20
        '
        '_frmRMTimesheetDetailsUnpinnedTabAreaBottom
        '
        Me._frmRMTimesheetDetailsUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._frmRMTimesheetDetailsUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmRMTimesheetDetailsUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 746)
        Me._frmRMTimesheetDetailsUnpinnedTabAreaBottom.Name = "_frmRMTimesheetDetailsUnpinnedTabAreaBottom"
        Me._frmRMTimesheetDetailsUnpinnedTabAreaBottom.Owner = Me.udmRMTimesheetDetail
        Me._frmRMTimesheetDetailsUnpinnedTabAreaBottom.Size = New System.Drawing.Size(1028, 0)
        Me._frmRMTimesheetDetailsUnpinnedTabAreaBottom.TabIndex = 21
        '
        '_frmRMTimesheetDetailsAutoHideControl
        '
        Me._frmRMTimesheetDetailsAutoHideControl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmRMTimesheetDetailsAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._frmRMTimesheetDetailsAutoHideControl.Name = "_frmRMTimesheetDetailsAutoHideControl"
        Me._frmRMTimesheetDetailsAutoHideControl.Owner = Me.udmRMTimesheetDetail
        Me._frmRMTimesheetDetailsAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._frmRMTimesheetDetailsAutoHideControl.TabIndex = 22
        '
        'lblHoliday
        '
        Me.lblHoliday.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHoliday.BackColor = System.Drawing.Color.Transparent
        Me.lblHoliday.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHoliday.ForeColor = System.Drawing.Color.Gray
        Me.lblHoliday.Location = New System.Drawing.Point(349, 110)
        Me.lblHoliday.Name = "lblHoliday"
        Me.lblHoliday.Size = New System.Drawing.Size(352, 26)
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
        Me.lblLeaveDisplay.Location = New System.Drawing.Point(406, 3)
        Me.lblLeaveDisplay.Name = "lblLeaveDisplay"
        Me.lblLeaveDisplay.Size = New System.Drawing.Size(156, 23)
        Me.lblLeaveDisplay.TabIndex = 661
        Me.lblLeaveDisplay.Text = " Leave"
        Me.lblLeaveDisplay.Visible = False
        '
        'UltraCalendarInfo1
        '
        Me.UltraCalendarInfo1.AllowAllDayEvents = False
        '
        'udvDay
        '
        Appearance6.BackColor = System.Drawing.Color.Silver
        Appearance6.BackColor2 = System.Drawing.Color.White
        Appearance6.BorderAlpha = Infragistics.Win.Alpha.Transparent
        Me.udvDay.AllDayEventAreaAppearance = Appearance6
        Me.udvDay.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance32.BackColor = System.Drawing.Color.DarkGray
        Appearance32.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.BackwardDiagonal
        Appearance32.BorderColor = System.Drawing.Color.LightGray
        Appearance32.FontData.BoldAsString = "True"
        Appearance32.FontData.ItalicAsString = "False"
        Appearance32.FontData.Name = "Tahoma"
        Appearance32.FontData.SizeInPoints = 8.0!
        Appearance32.ForeColor = System.Drawing.Color.Black
        Me.udvDay.Appearance = Appearance32
        Me.udvDay.AppointmentShadowVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.udvDay.AutoAppointmentDialog = False
        Me.udvDay.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.udvDay.CalendarInfo = Me.UltraCalendarInfo1
        Me.udvDay.CalendarLook = Me.UltraCalendarLook1
        Me.udvDay.ContextMenuStrip = Me.cmsRMViewDetails
        Me.udvDay.CurrentTimeIndicatorVisible = Infragistics.Win.DefaultableBoolean.[True]
        Me.udvDay.DayTextFormat = "''"
        Me.udvDay.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.udvDay.Location = New System.Drawing.Point(248, 105)
        Me.udvDay.Name = "udvDay"
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.BorderColor = System.Drawing.Color.Gray
        Me.udvDay.NonWorkingHourTimeSlotAppearance = Appearance5
        Appearance35.BackColor = System.Drawing.Color.DimGray
        Appearance35.BorderColor = System.Drawing.Color.White
        Me.udvDay.SelectedTimeSlotAppearance = Appearance35
        Appearance7.BackColor = System.Drawing.Color.Silver
        Me.udvDay.SelectedVisibleDayAppearance = Appearance7
        Me.udvDay.Size = New System.Drawing.Size(480, 637)
        Me.udvDay.TabIndex = 640
        Me.udvDay.Text = "UltraDayView"
        Appearance31.BackColor = System.Drawing.Color.White
        Appearance31.BackColor2 = System.Drawing.Color.White
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance31.FontData.BoldAsString = "False"
        Appearance31.ForeColor = System.Drawing.Color.Black
        Me.udvDay.TimeSlotDescriptorAppearance = Appearance31
        Me.udvDay.TimeSlotDescriptorLabelStyle = Infragistics.Win.UltraWinSchedule.TimeSlotDescriptorLabelStyle.TextAndFormattedEndTime
        Me.udvDay.TimeSlotInterval = Infragistics.Win.UltraWinSchedule.TimeSlotInterval.ThirtyMinutes
        Me.udvDay.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance34.BackColor = System.Drawing.Color.White
        Appearance34.BorderColor = System.Drawing.Color.Gray
        Me.udvDay.WorkingHourTimeSlotAppearance = Appearance34
        '
        'cmsRMViewDetails
        '
        Me.cmsRMViewDetails.BackColor = System.Drawing.Color.White
        Me.cmsRMViewDetails.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiViewDetails})
        Me.cmsRMViewDetails.Name = "cmsRMViewDetails"
        Me.cmsRMViewDetails.ShowImageMargin = False
        Me.cmsRMViewDetails.Size = New System.Drawing.Size(113, 26)
        '
        'tsmiViewDetails
        '
        Me.tsmiViewDetails.Enabled = False
        Me.tsmiViewDetails.Name = "tsmiViewDetails"
        Me.tsmiViewDetails.Size = New System.Drawing.Size(112, 22)
        Me.tsmiViewDetails.Text = "View Details"
        '
        'ugbDetails
        '
        Me.ugbDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance36.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance36
        Me.ugbDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Me.ugbDetails.Controls.Add(Me.lblMonth)
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Controls.Add(Me.lblDate)
        Me.ugbDetails.Controls.Add(Me.btnPrev)
        Me.ugbDetails.Controls.Add(Me.lblStatusRejected)
        Me.ugbDetails.Controls.Add(Me.lblStatus)
        Me.ugbDetails.Controls.Add(Me.lblStatusApproved)
        Me.ugbDetails.Controls.Add(Me.picLock)
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbDetails.HeaderAppearance = Appearance22
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.ugbDetails.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.BottomLeft
        Me.ugbDetails.Location = New System.Drawing.Point(2, 46)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(726, 58)
        Me.ugbDetails.TabIndex = 664
        '
        'lblMonth
        '
        Me.lblMonth.AutoSize = True
        Me.lblMonth.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonth.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblMonth.Location = New System.Drawing.Point(93, 20)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(83, 18)
        Me.lblMonth.TabIndex = 663
        Me.lblMonth.Text = "Feb 2011"
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.BackgroundImage = My.Resources.Resources.Right2022w16
        Me.btnNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNext.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnNext.FlatAppearance.BorderSize = 0
        Me.btnNext.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.Location = New System.Drawing.Point(183, 20)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(16, 16)
        Me.btnNext.TabIndex = 657
        Me.ttRMTimesheet.SetToolTip(Me.btnNext, "Next")
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.BackColor = System.Drawing.Color.Transparent
        Me.lblDate.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblDate.Location = New System.Drawing.Point(48, 12)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(49, 32)
        Me.lblDate.TabIndex = 662
        Me.lblDate.Text = "05"
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.Color.Transparent
        Me.btnPrev.BackgroundImage = My.Resources.Resources.left2022w16
        Me.btnPrev.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPrev.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnPrev.FlatAppearance.BorderSize = 0
        Me.btnPrev.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnPrev.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnPrev.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnPrev.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrev.Location = New System.Drawing.Point(25, 20)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(16, 16)
        Me.btnPrev.TabIndex = 658
        Me.ttRMTimesheet.SetToolTip(Me.btnPrev, "Previous")
        Me.btnPrev.UseVisualStyleBackColor = False
        '
        'lblStatusRejected
        '
        Me.lblStatusRejected.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatusRejected.BackColor = System.Drawing.Color.Transparent
        Me.lblStatusRejected.Image = My.Resources.Resources.LockReject2022
        Me.lblStatusRejected.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStatusRejected.Location = New System.Drawing.Point(673, 10)
        Me.lblStatusRejected.Name = "lblStatusRejected"
        Me.lblStatusRejected.Size = New System.Drawing.Size(40, 40)
        Me.lblStatusRejected.TabIndex = 627
        Me.lblStatusRejected.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ttRMTimesheet.SetToolTip(Me.lblStatusRejected, "Rejected")
        Me.lblStatusRejected.Visible = False
        '
        'lblStatus
        '
        Me.lblStatus.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Image = My.Resources.Resources.Lock2022w
        Me.lblStatus.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStatus.Location = New System.Drawing.Point(673, 10)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(40, 40)
        Me.lblStatus.TabIndex = 624
        Me.lblStatus.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ttRMTimesheet.SetToolTip(Me.lblStatus, "Submitted")
        Me.lblStatus.Visible = False
        '
        'lblStatusApproved
        '
        Me.lblStatusApproved.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblStatusApproved.BackColor = System.Drawing.Color.Transparent
        Me.lblStatusApproved.Image = My.Resources.Resources.LockApprove2022
        Me.lblStatusApproved.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblStatusApproved.Location = New System.Drawing.Point(673, 10)
        Me.lblStatusApproved.Name = "lblStatusApproved"
        Me.lblStatusApproved.Size = New System.Drawing.Size(40, 40)
        Me.lblStatusApproved.TabIndex = 628
        Me.lblStatusApproved.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ttRMTimesheet.SetToolTip(Me.lblStatusApproved, "Approved")
        Me.lblStatusApproved.Visible = False
        '
        'picLock
        '
        Me.picLock.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.picLock.BackColor = System.Drawing.Color.Transparent
        Me.picLock.Image = My.Resources.Resources.LockOpen2022
        Me.picLock.Location = New System.Drawing.Point(673, 10)
        Me.picLock.Name = "picLock"
        Me.picLock.Size = New System.Drawing.Size(40, 40)
        Me.picLock.TabIndex = 662
        Me.picLock.TabStop = False
        Me.picLock.Visible = False
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.lblTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTime.Location = New System.Drawing.Point(136, 13)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(97, 13)
        Me.lblTime.TabIndex = 664
        Me.lblTime.Text = "Timesheet (RM)"
        Me.lblTime.Visible = False
        '
        'lblSubHeading
        '
        Me.lblSubHeading.AutoSize = True
        Me.lblSubHeading.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.lblSubHeading.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblSubHeading.Location = New System.Drawing.Point(294, 9)
        Me.lblSubHeading.Name = "lblSubHeading"
        Me.lblSubHeading.Size = New System.Drawing.Size(87, 17)
        Me.lblSubHeading.TabIndex = 663
        Me.lblSubHeading.Text = "Sheet (RM)"
        Me.lblSubHeading.Visible = False
        '
        'eptimesheet
        '
        Me.eptimesheet.ContainerControl = Me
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
        Me.tsmiLinkAdd.Visible = False
        '
        'tsmiLinkDelete
        '
        Me.tsmiLinkDelete.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmiLinkDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiLinkDelete.Name = "tsmiLinkDelete"
        Me.tsmiLinkDelete.Size = New System.Drawing.Size(110, 22)
        Me.tsmiLinkDelete.Text = "Delete"
        Me.tsmiLinkDelete.Visible = False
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
        Me.tsmiFTPAdd.Visible = False
        '
        'tsmiFTPDelete
        '
        Me.tsmiFTPDelete.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsmiFTPDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiFTPDelete.Name = "tsmiFTPDelete"
        Me.tsmiFTPDelete.Size = New System.Drawing.Size(110, 22)
        Me.tsmiFTPDelete.Text = "Delete"
        Me.tsmiFTPDelete.Visible = False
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
        'frmRMTimesheetDetails
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me._frmRMTimesheetDetailsAutoHideControl)
        Me.Controls.Add(Me.lblSubHeading)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.lblLeaveDisplay)
        Me.Controls.Add(Me.tvRMTimesheet)
        Me.Controls.Add(Me.lblHoliday)
        Me.Controls.Add(Me.uebMyTimesheet)
        Me.Controls.Add(Me.udvDay)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me._frmRMTimesheetDetailsUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._frmRMTimesheetDetailsUnpinnedTabAreaTop)
        Me.Controls.Add(Me._frmRMTimesheetDetailsUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._frmRMTimesheetDetailsUnpinnedTabAreaRight)
        Me.Controls.Add(Me.tsRMTimesheet)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRMTimesheetDetails"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Timesheet"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.uebccGeneral.ResumeLayout(False)
        Me.uebccGeneral.PerformLayout()
        CType(Me.pbLeave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbExpense, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.pbAttachment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.umvmMonth, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.uteNotes, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uebccAttachment.ResumeLayout(False)
        CType(Me.grdAttachment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.uebccLink.ResumeLayout(False)
        Me.cmsAttachment.ResumeLayout(False)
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
        Me.tsRMTimesheet.ResumeLayout(False)
        Me.tsRMTimesheet.PerformLayout()
        CType(Me.udmRMTimesheetDetail, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udvDay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsRMViewDetails.ResumeLayout(False)
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        CType(Me.picLock, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.eptimesheet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsLink.ResumeLayout(False)
        Me.cmsFTP.ResumeLayout(False)
        Me.cmsOTReason.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub


End Class
