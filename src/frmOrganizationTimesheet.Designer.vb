Partial Class frmOrganizationTimesheet
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim ScrollBarLook4 As Infragistics.Win.UltraWinScrollBar.ScrollBarLook = New Infragistics.Win.UltraWinScrollBar.ScrollBarLook
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DataGridViewCellStyle30 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle31 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle32 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrganizationTimesheet))
        Dim DataGridViewCellStyle33 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle34 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle35 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle36 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle37 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle38 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim Appearance45 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraExplorerBarGroup1 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup2 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup3 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup4 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup5 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup6 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim UltraExplorerBarGroup7 As Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarGroup
        Dim Appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance46 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance47 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance43 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance40 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance41 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance48 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance44 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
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
        Me.lblTaskSumary = New System.Windows.Forms.Label
        Me.lblProjectSummary = New System.Windows.Forms.Label
        Me.grdProjectSummary = New System.Windows.Forms.DataGridView
        Me.grdTaskSummary = New System.Windows.Forms.DataGridView
        Me.tvOrgTimesheet = New System.Windows.Forms.TreeView
        Me.uebMyTimesheet = New Infragistics.Win.UltraWinExplorerBar.UltraExplorerBar
        Me.tsOrgTimesheet = New System.Windows.Forms.ToolStrip
        Me.btnNew = New System.Windows.Forms.ToolStripButton
        Me.tssNew = New System.Windows.Forms.ToolStripSeparator
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.tssSave = New System.Windows.Forms.ToolStripSeparator
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel
        Me.udmOrgTimesheet = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._frmOrganizationTimesheetUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmOrganizationTimesheetUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmOrganizationTimesheetUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmOrganizationTimesheetUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmOrganizationTimesheetAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.lblLeaveDisplay = New System.Windows.Forms.Label
        Me.UltraCalendarInfo1 = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.udvDay = New Infragistics.Win.UltraWinSchedule.UltraDayView
        Me.cmsViewDetails = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiViewDetails = New System.Windows.Forms.ToolStripMenuItem
        Me.lblHoliday = New System.Windows.Forms.Label
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblMonth = New System.Windows.Forms.Label
        Me.btnNext = New System.Windows.Forms.Button
        Me.lblDate = New System.Windows.Forms.Label
        Me.btnPrev = New System.Windows.Forms.Button
        Me.lblStatus = New System.Windows.Forms.Label
        Me.lblStatusApproved = New System.Windows.Forms.Label
        Me.picLock = New System.Windows.Forms.PictureBox
        Me.lblStatusRejected = New System.Windows.Forms.Label
        Me.lblTime = New System.Windows.Forms.Label
        Me.lblSubHeading = New System.Windows.Forms.Label
        Me.ttOrgTimesheet = New System.Windows.Forms.ToolTip(Me.components)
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
        Me.tsOrgTimesheet.SuspendLayout()
        CType(Me.udmOrgTimesheet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.udvDay, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.cmsViewDetails.SuspendLayout()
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
        Me.uebccGeneral.Size = New System.Drawing.Size(293, 511)
        Me.uebccGeneral.TabIndex = 0
        '
        'pbLeave
        '
        Me.pbLeave.BackgroundImage = My.Resources.Resources.Leave2022a
        Me.pbLeave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbLeave.Location = New System.Drawing.Point(179, 439)
        Me.pbLeave.Name = "pbLeave"
        Me.pbLeave.Size = New System.Drawing.Size(25, 25)
        Me.pbLeave.TabIndex = 672
        Me.pbLeave.TabStop = False
        Me.ttOrgTimesheet.SetToolTip(Me.pbLeave, "Leave")
        '
        'pbExpense
        '
        Me.pbExpense.BackgroundImage = My.Resources.Resources.Expense2022a
        Me.pbExpense.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbExpense.Location = New System.Drawing.Point(103, 439)
        Me.pbExpense.Name = "pbExpense"
        Me.pbExpense.Size = New System.Drawing.Size(25, 25)
        Me.pbExpense.TabIndex = 671
        Me.pbExpense.TabStop = False
        Me.ttOrgTimesheet.SetToolTip(Me.pbExpense, "Expense")
        '
        'pbAttachment
        '
        Me.pbAttachment.BackgroundImage = My.Resources.Resources.Attachment2022
        Me.pbAttachment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbAttachment.Location = New System.Drawing.Point(24, 439)
        Me.pbAttachment.Name = "pbAttachment"
        Me.pbAttachment.Size = New System.Drawing.Size(25, 25)
        Me.pbAttachment.TabIndex = 670
        Me.pbAttachment.TabStop = False
        Me.ttOrgTimesheet.SetToolTip(Me.pbAttachment, "Attachment")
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
        Me.btnPreMonth.Location = New System.Drawing.Point(5, 0)
        Me.btnPreMonth.Name = "btnPreMonth"
        Me.btnPreMonth.Size = New System.Drawing.Size(16, 16)
        Me.btnPreMonth.TabIndex = 667
        Me.ttOrgTimesheet.SetToolTip(Me.btnPreMonth, "Previous")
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
        Me.btnNxtMnth.Location = New System.Drawing.Point(269, 0)
        Me.btnNxtMnth.Name = "btnNxtMnth"
        Me.btnNxtMnth.Size = New System.Drawing.Size(16, 16)
        Me.btnNxtMnth.TabIndex = 666
        Me.ttOrgTimesheet.SetToolTip(Me.btnNxtMnth, "Next")
        Me.btnNxtMnth.UseVisualStyleBackColor = True
        '
        'lblOvertimeReason
        '
        Me.lblOvertimeReason.AutoEllipsis = True
        Me.lblOvertimeReason.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOvertimeReason.ForeColor = System.Drawing.Color.Black
        Me.lblOvertimeReason.Location = New System.Drawing.Point(24, 378)
        Me.lblOvertimeReason.Name = "lblOvertimeReason"
        Me.lblOvertimeReason.Size = New System.Drawing.Size(240, 23)
        Me.lblOvertimeReason.TabIndex = 638
        Me.lblOvertimeReason.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'lblNotes
        '
        Me.lblNotes.AutoSize = True
        Me.lblNotes.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotes.ForeColor = System.Drawing.Color.DimGray
        Me.lblNotes.Location = New System.Drawing.Point(24, 175)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(46, 16)
        Me.lblNotes.TabIndex = 623
        Me.lblNotes.Text = "Notes"
        '
        'lblimgExpense
        '
        Me.lblimgExpense.BackColor = System.Drawing.Color.Transparent
        Me.lblimgExpense.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblimgExpense.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblimgExpense.Location = New System.Drawing.Point(85, 467)
        Me.lblimgExpense.Name = "lblimgExpense"
        Me.lblimgExpense.Size = New System.Drawing.Size(60, 28)
        Me.lblimgExpense.TabIndex = 623
        Me.lblimgExpense.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttOrgTimesheet.SetToolTip(Me.lblimgExpense, "Expense")
        '
        'lblAtt
        '
        Me.lblAtt.BackColor = System.Drawing.Color.Transparent
        Me.lblAtt.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAtt.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblAtt.Location = New System.Drawing.Point(6, 467)
        Me.lblAtt.Name = "lblAtt"
        Me.lblAtt.Size = New System.Drawing.Size(60, 28)
        Me.lblAtt.TabIndex = 626
        Me.lblAtt.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttOrgTimesheet.SetToolTip(Me.lblAtt, "Attachment")
        '
        'umvmMonth
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientAlignment = Infragistics.Win.GradientAlignment.Form
        Appearance1.BorderColor = System.Drawing.Color.Transparent
        Appearance1.FontData.SizeInPoints = 10.25!
        Appearance1.ForeColor = System.Drawing.Color.Black
        Me.umvmMonth.Appearance = Appearance1
        Me.umvmMonth.BackColor = System.Drawing.Color.White
        Me.umvmMonth.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.umvmMonth.BorderStyleDay = Infragistics.Win.UIElementBorderStyle.None
        Me.umvmMonth.CalendarLook = Me.UltraCalendarLook1
        Me.umvmMonth.DayDisplayStyle = Infragistics.Win.UltraWinSchedule.DayDisplayStyle.DecemberFill
        Me.umvmMonth.DayOfWeekCaptionStyle = Infragistics.Win.UltraWinSchedule.DayOfWeekCaptionStyle.MediumLetters
        Me.umvmMonth.Location = New System.Drawing.Point(-3, -1)
        Me.umvmMonth.MonthHeaderPadding = New System.Drawing.Size(1, 1)
        Appearance20.BackColor = System.Drawing.Color.White
        Appearance20.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.umvmMonth.MonthPopupAppearance = Appearance20
        Me.umvmMonth.Name = "umvmMonth"
        Me.umvmMonth.PlaceHoldersVisible = True
        Me.umvmMonth.Size = New System.Drawing.Size(295, 165)
        Me.umvmMonth.TabIndex = 14
        Me.umvmMonth.TabStop = False
        Me.umvmMonth.TrailingDaysVisible = False
        Me.umvmMonth.UseFlatMode = Infragistics.Win.DefaultableBoolean.True
        '
        'UltraCalendarLook1
        '
        Appearance24.BackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance24.FontData.BoldAsString = "False"
        Appearance24.FontData.Name = "Verdana"
        Appearance24.FontData.SizeInPoints = 9.75!
        Me.UltraCalendarLook1.AppointmentAppearance = Appearance24
        Appearance21.BackColor = System.Drawing.Color.White
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance21.FontData.Name = "Verdana"
        Appearance21.FontData.SizeInPoints = 10.0!
        Me.UltraCalendarLook1.DayHeaderAppearance = Appearance21
        Appearance23.BackColor = System.Drawing.Color.Transparent
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.FontData.Name = "Verdana"
        Appearance23.FontData.SizeInPoints = 10.0!
        Me.UltraCalendarLook1.MonthHeaderAppearance = Appearance23
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        ScrollBarLook4.Appearance = Appearance28
        Appearance29.BorderAlpha = Infragistics.Win.Alpha.Opaque
        ScrollBarLook4.AppearanceVertical = Appearance29
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        ScrollBarLook4.ButtonAppearance = Appearance25
        Appearance26.BackColor = System.Drawing.Color.Gainsboro
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance26.BackHatchStyle = Infragistics.Win.BackHatchStyle.Percent25
        Appearance26.BorderColor = System.Drawing.Color.WhiteSmoke
        ScrollBarLook4.ThumbAppearance = Appearance26
        Appearance27.BackColor = System.Drawing.Color.FromArgb(CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer), CType(CType(251, Byte), Integer))
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance27.BackHatchStyle = Infragistics.Win.BackHatchStyle.Percent25
        ScrollBarLook4.TrackAppearance = Appearance27
        ScrollBarLook4.ViewStyle = Infragistics.Win.UltraWinScrollBar.ScrollBarViewStyle.WindowsVista
        Me.UltraCalendarLook1.ScrollBarLook = ScrollBarLook4
        Appearance22.BackColor = System.Drawing.Color.LightGray
        Me.UltraCalendarLook1.SelectedDayAppearance = Appearance22
        Me.UltraCalendarLook1.ViewStyle = Infragistics.Win.UltraWinSchedule.ViewStyle.Office2003
        Appearance11.FontData.BoldAsString = "False"
        Appearance11.FontData.SizeInPoints = 10.0!
        Me.UltraCalendarLook1.WeekAppearance = Appearance11
        '
        'lblLeave
        '
        Me.lblLeave.BackColor = System.Drawing.Color.Transparent
        Me.lblLeave.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeave.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLeave.Location = New System.Drawing.Point(161, 467)
        Me.lblLeave.Name = "lblLeave"
        Me.lblLeave.Size = New System.Drawing.Size(60, 28)
        Me.lblLeave.TabIndex = 625
        Me.lblLeave.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ttOrgTimesheet.SetToolTip(Me.lblLeave, "Leave")
        '
        'llOtHrs
        '
        Me.llOtHrs.AutoSize = True
        Me.llOtHrs.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.llOtHrs.ForeColor = System.Drawing.Color.Maroon
        Me.llOtHrs.LinkBehavior = System.Windows.Forms.LinkBehavior.NeverUnderline
        Me.llOtHrs.LinkColor = System.Drawing.Color.Black
        Me.llOtHrs.Location = New System.Drawing.Point(24, 349)
        Me.llOtHrs.Name = "llOtHrs"
        Me.llOtHrs.Size = New System.Drawing.Size(97, 18)
        Me.llOtHrs.TabIndex = 622
        Me.llOtHrs.TabStop = True
        Me.llOtHrs.Text = "OT hrs      0"
        '
        'uteNotes
        '
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.BorderColor = System.Drawing.Color.DarkGray
        Me.uteNotes.Appearance = Appearance9
        Me.uteNotes.BackColor = System.Drawing.Color.White
        Me.uteNotes.DisplayStyle = Infragistics.Win.EmbeddableElementDisplayStyle.Office2007
        Me.uteNotes.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.uteNotes.Location = New System.Drawing.Point(24, 191)
        Me.uteNotes.Multiline = True
        Me.uteNotes.Name = "uteNotes"
        Me.uteNotes.ReadOnly = True
        Me.uteNotes.Scrollbars = System.Windows.Forms.ScrollBars.Vertical
        Me.uteNotes.Size = New System.Drawing.Size(242, 112)
        Me.uteNotes.TabIndex = 604
        Me.uteNotes.UseFlatMode = Infragistics.Win.DefaultableBoolean.True
        Me.uteNotes.UseOsThemes = Infragistics.Win.DefaultableBoolean.True
        '
        'btnNotes
        '
        Me.btnNotes.BackgroundImage = My.Resources.Resources.edit3
        Me.btnNotes.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNotes.FlatAppearance.BorderSize = 0
        Me.btnNotes.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNotes.Location = New System.Drawing.Point(243, 209)
        Me.btnNotes.Name = "btnNotes"
        Me.btnNotes.Size = New System.Drawing.Size(17, 13)
        Me.btnNotes.TabIndex = 622
        Me.btnNotes.UseVisualStyleBackColor = True
        '
        'lblTotal
        '
        Me.lblTotal.AutoSize = True
        Me.lblTotal.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTotal.ForeColor = System.Drawing.Color.Black
        Me.lblTotal.Location = New System.Drawing.Point(24, 320)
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
        Me.btnMnuAttachment.Location = New System.Drawing.Point(243, 4)
        Me.btnMnuAttachment.Name = "btnMnuAttachment"
        Me.btnMnuAttachment.Size = New System.Drawing.Size(24, 24)
        Me.btnMnuAttachment.TabIndex = 631
        Me.btnMnuAttachment.UseVisualStyleBackColor = True
        '
        'btnAddAtt
        '
        Me.btnAddAtt.BackgroundImage = My.Resources.Resources.add
        Me.btnAddAtt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddAtt.FlatAppearance.BorderSize = 0
        Me.btnAddAtt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnAddAtt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddAtt.Location = New System.Drawing.Point(162, 3)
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
        DataGridViewCellStyle30.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle30.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle30.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle30.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle30.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle30.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdAttachment.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle30
        Me.grdAttachment.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdAttachment.EnableHeadersVisualStyles = False
        Me.grdAttachment.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdAttachment.Location = New System.Drawing.Point(16, 29)
        Me.grdAttachment.MultiSelect = False
        Me.grdAttachment.Name = "grdAttachment"
        Me.grdAttachment.ReadOnly = True
        DataGridViewCellStyle31.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdAttachment.RowHeadersDefaultCellStyle = DataGridViewCellStyle31
        Me.grdAttachment.RowHeadersVisible = False
        DataGridViewCellStyle32.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle32.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle32.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle32.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle32.SelectionForeColor = System.Drawing.Color.Black
        Me.grdAttachment.RowsDefaultCellStyle = DataGridViewCellStyle32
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
        Me.btnViewAtt.Location = New System.Drawing.Point(131, 3)
        Me.btnViewAtt.Name = "btnViewAtt"
        Me.btnViewAtt.Size = New System.Drawing.Size(25, 20)
        Me.btnViewAtt.TabIndex = 623
        Me.ttOrgTimesheet.SetToolTip(Me.btnViewAtt, "View Attachment")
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
        Me.btnDelAtt.Location = New System.Drawing.Point(188, 3)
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
        Me.btnMnuLink.Location = New System.Drawing.Point(243, 3)
        Me.btnMnuLink.Name = "btnMnuLink"
        Me.btnMnuLink.Size = New System.Drawing.Size(24, 24)
        Me.btnMnuLink.TabIndex = 632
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
        Me.btnAddLink.Location = New System.Drawing.Point(165, 0)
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
        DataGridViewCellStyle33.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle33.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle33.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle33.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle33.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle33.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdLink.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle33
        Me.grdLink.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdLink.EnableHeadersVisualStyles = False
        Me.grdLink.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdLink.Location = New System.Drawing.Point(17, 29)
        Me.grdLink.MultiSelect = False
        Me.grdLink.Name = "grdLink"
        Me.grdLink.ReadOnly = True
        DataGridViewCellStyle34.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdLink.RowHeadersDefaultCellStyle = DataGridViewCellStyle34
        Me.grdLink.RowHeadersVisible = False
        DataGridViewCellStyle35.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle35.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle35.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle35.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle35.SelectionForeColor = System.Drawing.Color.Black
        Me.grdLink.RowsDefaultCellStyle = DataGridViewCellStyle35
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
        Me.btnDeleteLink.Location = New System.Drawing.Point(191, 0)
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
        Me.btnView.Location = New System.Drawing.Point(134, 0)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(25, 20)
        Me.btnView.TabIndex = 613
        Me.ttOrgTimesheet.SetToolTip(Me.btnView, "View Link")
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
        Me.btnMnuFTP.Location = New System.Drawing.Point(244, 3)
        Me.btnMnuFTP.Name = "btnMnuFTP"
        Me.btnMnuFTP.Size = New System.Drawing.Size(24, 24)
        Me.btnMnuFTP.TabIndex = 636
        Me.btnMnuFTP.UseVisualStyleBackColor = True
        '
        'btnAddFTP
        '
        Me.btnAddFTP.BackgroundImage = My.Resources.Resources.add
        Me.btnAddFTP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddFTP.FlatAppearance.BorderSize = 0
        Me.btnAddFTP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnAddFTP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddFTP.Location = New System.Drawing.Point(165, 3)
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
        DataGridViewCellStyle36.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle36.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle36.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle36.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle36.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle36.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdFTP.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle36
        Me.grdFTP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdFTP.EnableHeadersVisualStyles = False
        Me.grdFTP.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdFTP.Location = New System.Drawing.Point(17, 29)
        Me.grdFTP.MultiSelect = False
        Me.grdFTP.Name = "grdFTP"
        Me.grdFTP.ReadOnly = True
        DataGridViewCellStyle37.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdFTP.RowHeadersDefaultCellStyle = DataGridViewCellStyle37
        Me.grdFTP.RowHeadersVisible = False
        DataGridViewCellStyle38.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle38.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle38.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle38.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle38.SelectionForeColor = System.Drawing.Color.Black
        Me.grdFTP.RowsDefaultCellStyle = DataGridViewCellStyle38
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
        Me.btnViewFTP.Location = New System.Drawing.Point(134, 3)
        Me.btnViewFTP.Name = "btnViewFTP"
        Me.btnViewFTP.Size = New System.Drawing.Size(25, 20)
        Me.btnViewFTP.TabIndex = 628
        Me.ttOrgTimesheet.SetToolTip(Me.btnViewFTP, "View FTP")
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
        Me.btnDeleteFTP.Location = New System.Drawing.Point(191, 3)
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
        Me.uebccOTReason.Size = New System.Drawing.Size(293, 511)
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
        Me.btnMnuOTreason.TabIndex = 636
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
        Me.btnDeleteOTRsn.Location = New System.Drawing.Point(177, 3)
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
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdOTReason.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.grdOTReason.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdOTReason.EnableHeadersVisualStyles = False
        Me.grdOTReason.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdOTReason.Location = New System.Drawing.Point(17, 29)
        Me.grdOTReason.MultiSelect = False
        Me.grdOTReason.Name = "grdOTReason"
        Me.grdOTReason.ReadOnly = True
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdOTReason.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.grdOTReason.RowHeadersVisible = False
        DataGridViewCellStyle15.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle15.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle15.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle15.SelectionForeColor = System.Drawing.Color.Black
        Me.grdOTReason.RowsDefaultCellStyle = DataGridViewCellStyle15
        Me.grdOTReason.RowTemplate.Height = 20
        Me.grdOTReason.RowTemplate.ReadOnly = True
        Me.grdOTReason.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdOTReason.Size = New System.Drawing.Size(251, 460)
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
        Me.btnEditOTRsn.Location = New System.Drawing.Point(151, 2)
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
        Me.uebccExpense.Size = New System.Drawing.Size(293, 511)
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
        DataGridViewCellStyle16.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle16.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdExpense.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle16
        Me.grdExpense.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdExpense.EnableHeadersVisualStyles = False
        Me.grdExpense.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdExpense.Location = New System.Drawing.Point(17, 29)
        Me.grdExpense.MultiSelect = False
        Me.grdExpense.Name = "grdExpense"
        Me.grdExpense.ReadOnly = True
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdExpense.RowHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.grdExpense.RowHeadersVisible = False
        DataGridViewCellStyle18.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle18.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle18.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle18.SelectionForeColor = System.Drawing.Color.Black
        Me.grdExpense.RowsDefaultCellStyle = DataGridViewCellStyle18
        Me.grdExpense.RowTemplate.Height = 20
        Me.grdExpense.RowTemplate.ReadOnly = True
        Me.grdExpense.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdExpense.Size = New System.Drawing.Size(251, 460)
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
        Me.uebccSummary.Controls.Add(Me.lblTaskSumary)
        Me.uebccSummary.Controls.Add(Me.lblProjectSummary)
        Me.uebccSummary.Controls.Add(Me.grdProjectSummary)
        Me.uebccSummary.Controls.Add(Me.grdTaskSummary)
        Me.uebccSummary.Location = New System.Drawing.Point(-10000, -10000)
        Me.uebccSummary.Name = "uebccSummary"
        Me.uebccSummary.Size = New System.Drawing.Size(293, 511)
        Me.uebccSummary.TabIndex = 2
        Me.uebccSummary.Visible = False
        '
        'lblTaskSumary
        '
        Me.lblTaskSumary.BackColor = System.Drawing.Color.Transparent
        Me.lblTaskSumary.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaskSumary.ForeColor = System.Drawing.Color.DimGray
        Me.lblTaskSumary.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblTaskSumary.Location = New System.Drawing.Point(17, 259)
        Me.lblTaskSumary.Name = "lblTaskSumary"
        Me.lblTaskSumary.Size = New System.Drawing.Size(109, 20)
        Me.lblTaskSumary.TabIndex = 639
        Me.lblTaskSumary.Text = "Task Summary"
        '
        'lblProjectSummary
        '
        Me.lblProjectSummary.BackColor = System.Drawing.Color.Transparent
        Me.lblProjectSummary.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.grdProjectSummary.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdProjectSummary.BackgroundColor = System.Drawing.Color.White
        Me.grdProjectSummary.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdProjectSummary.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdProjectSummary.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle19.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle19.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdProjectSummary.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle19
        Me.grdProjectSummary.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdProjectSummary.EnableHeadersVisualStyles = False
        Me.grdProjectSummary.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdProjectSummary.Location = New System.Drawing.Point(17, 52)
        Me.grdProjectSummary.Name = "grdProjectSummary"
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdProjectSummary.RowHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.grdProjectSummary.RowHeadersVisible = False
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.Black
        Me.grdProjectSummary.RowsDefaultCellStyle = DataGridViewCellStyle21
        Me.grdProjectSummary.RowTemplate.Height = 20
        Me.grdProjectSummary.RowTemplate.ReadOnly = True
        Me.grdProjectSummary.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdProjectSummary.Size = New System.Drawing.Size(250, 173)
        Me.grdProjectSummary.StandardTab = True
        Me.grdProjectSummary.TabIndex = 63
        '
        'grdTaskSummary
        '
        Me.grdTaskSummary.AllowUserToAddRows = False
        Me.grdTaskSummary.AllowUserToDeleteRows = False
        Me.grdTaskSummary.AllowUserToResizeRows = False
        Me.grdTaskSummary.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdTaskSummary.BackgroundColor = System.Drawing.Color.White
        Me.grdTaskSummary.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdTaskSummary.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdTaskSummary.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle22.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle22.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle22.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdTaskSummary.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle22
        Me.grdTaskSummary.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdTaskSummary.EnableHeadersVisualStyles = False
        Me.grdTaskSummary.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdTaskSummary.Location = New System.Drawing.Point(17, 282)
        Me.grdTaskSummary.Name = "grdTaskSummary"
        DataGridViewCellStyle23.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdTaskSummary.RowHeadersDefaultCellStyle = DataGridViewCellStyle23
        Me.grdTaskSummary.RowHeadersVisible = False
        DataGridViewCellStyle24.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle24.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle24.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle24.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle24.SelectionForeColor = System.Drawing.Color.Black
        Me.grdTaskSummary.RowsDefaultCellStyle = DataGridViewCellStyle24
        Me.grdTaskSummary.RowTemplate.Height = 20
        Me.grdTaskSummary.RowTemplate.ReadOnly = True
        Me.grdTaskSummary.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdTaskSummary.Size = New System.Drawing.Size(250, 173)
        Me.grdTaskSummary.TabIndex = 64
        '
        'tvOrgTimesheet
        '
        Me.tvOrgTimesheet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tvOrgTimesheet.BackColor = System.Drawing.Color.White
        Me.tvOrgTimesheet.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvOrgTimesheet.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.tvOrgTimesheet.ForeColor = System.Drawing.Color.Black
        Me.tvOrgTimesheet.HideSelection = False
        Me.tvOrgTimesheet.LineColor = System.Drawing.Color.Gainsboro
        Me.tvOrgTimesheet.Location = New System.Drawing.Point(2, 118)
        Me.tvOrgTimesheet.Name = "tvOrgTimesheet"
        Me.tvOrgTimesheet.Size = New System.Drawing.Size(244, 625)
        Me.tvOrgTimesheet.TabIndex = 22
        '
        'uebMyTimesheet
        '
        Me.uebMyTimesheet.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance45.BackColor = System.Drawing.Color.White
        Me.uebMyTimesheet.Appearance = Appearance45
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
        Appearance42.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance42.ForeColor = System.Drawing.Color.White
        Me.uebMyTimesheet.GroupSettings.AppearancesSmall.ActiveAppearance = Appearance42
        Appearance46.BackColor = System.Drawing.Color.White
        Appearance46.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.uebMyTimesheet.GroupSettings.AppearancesSmall.Appearance = Appearance46
        Appearance47.BackColor = System.Drawing.Color.White
        Appearance47.BackColor2 = System.Drawing.Color.White
        Appearance47.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance47.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance47.FontData.BoldAsString = "True"
        Appearance47.FontData.Name = "Verdana"
        Appearance47.FontData.SizeInPoints = 10.0!
        Appearance47.ForeColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance47.TextHAlignAsString = "Left"
        Me.uebMyTimesheet.GroupSettings.AppearancesSmall.HeaderAppearance = Appearance47
        Appearance43.ForeColor = System.Drawing.Color.Black
        Me.uebMyTimesheet.GroupSettings.AppearancesSmall.HeaderHotTrackAppearance = Appearance43
        Appearance40.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance40.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance40.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance40.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance40.ForeColor = System.Drawing.Color.White
        Me.uebMyTimesheet.GroupSettings.AppearancesSmall.SelectedHeaderAppearance = Appearance40
        Me.uebMyTimesheet.GroupSettings.HeaderButtonStyle = Infragistics.Win.UIElementButtonStyle.Button3D
        Me.uebMyTimesheet.GroupSettings.Style = Infragistics.Win.UltraWinExplorerBar.GroupStyle.Office2007
        Me.uebMyTimesheet.Location = New System.Drawing.Point(729, 46)
        Me.uebMyTimesheet.Name = "uebMyTimesheet"
        Appearance41.BackColor = System.Drawing.Color.White
        Appearance41.BackColor2 = System.Drawing.Color.Silver
        Appearance41.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.uebMyTimesheet.NavigationOverflowButtonAreaAppearance = Appearance41
        Appearance4.BackColor = System.Drawing.Color.Gray
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Me.uebMyTimesheet.NavigationSplitterAppearance = Appearance4
        Me.uebMyTimesheet.ShowDefaultContextMenu = False
        Me.uebMyTimesheet.Size = New System.Drawing.Size(305, 698)
        Me.uebMyTimesheet.Style = Infragistics.Win.UltraWinExplorerBar.UltraExplorerBarStyle.ExplorerBar
        Me.uebMyTimesheet.TabIndex = 638
        '
        'tsOrgTimesheet
        '
        Me.tsOrgTimesheet.BackColor = System.Drawing.Color.White
        Me.tsOrgTimesheet.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsOrgTimesheet.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsOrgTimesheet.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsOrgTimesheet.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsOrgTimesheet.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.tssNew, Me.btnSave, Me.tssSave, Me.btnClose, Me.tsptitle})
        Me.tsOrgTimesheet.Location = New System.Drawing.Point(0, 0)
        Me.tsOrgTimesheet.Name = "tsOrgTimesheet"
        Me.tsOrgTimesheet.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsOrgTimesheet.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsOrgTimesheet.Size = New System.Drawing.Size(1028, 37)
        Me.tsOrgTimesheet.TabIndex = 16
        Me.tsOrgTimesheet.Text = "ToolStrip"
        '
        'btnNew
        '
        Me.btnNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNew.Image = My.Resources.Resources.New2022
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnNew.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnNew.Size = New System.Drawing.Size(46, 40)
        Me.btnNew.Text = "New"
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
        Me.btnSave.Image = My.Resources.Resources.Save2022
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnSave.Size = New System.Drawing.Size(57, 40)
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
        Me.tsptitle.Size = New System.Drawing.Size(243, 25)
        Me.tsptitle.Text = "Organization Timesheet Details"
        '
        'udmOrgTimesheet
        '
        Me.udmOrgTimesheet.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.UltraFast
        Me.udmOrgTimesheet.AutoHideDelay = 100
        Me.udmOrgTimesheet.BorderStyleSplitterBars = Infragistics.Win.UIElementBorderStyle.None
        Me.udmOrgTimesheet.CaptionButtonStyle = Infragistics.Win.UIElementButtonStyle.VS2005Button
        Me.udmOrgTimesheet.CaptionStyle = Infragistics.Win.UltraWinDock.CaptionStyle.VS2005
        Me.udmOrgTimesheet.HostControl = Me
        Me.udmOrgTimesheet.ShowCloseButton = False
        Me.udmOrgTimesheet.ShowDisabledButtons = False
        Me.udmOrgTimesheet.ShowMenuButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.udmOrgTimesheet.ShowPinButton = False
        Appearance48.BackColor = System.Drawing.Color.Silver
        Me.udmOrgTimesheet.SplitterBarAppearance = Appearance48
        Me.udmOrgTimesheet.SplitterBarWidth = 2
        Appearance44.BackColor = System.Drawing.Color.Silver
        Me.udmOrgTimesheet.UnpinnedTabAreaAppearance = Appearance44
        Me.udmOrgTimesheet.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.Office2007
        '
        '_frmOrganizationTimesheetUnpinnedTabAreaLeft
        '
        Me._frmOrganizationTimesheetUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._frmOrganizationTimesheetUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmOrganizationTimesheetUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 54)
        Me._frmOrganizationTimesheetUnpinnedTabAreaLeft.Name = "_frmOrganizationTimesheetUnpinnedTabAreaLeft"
        Me._frmOrganizationTimesheetUnpinnedTabAreaLeft.Owner = Me.udmOrgTimesheet
        Me._frmOrganizationTimesheetUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 692)
        Me._frmOrganizationTimesheetUnpinnedTabAreaLeft.TabIndex = 17
        '
        '_frmOrganizationTimesheetUnpinnedTabAreaRight
        '
        Me._frmOrganizationTimesheetUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._frmOrganizationTimesheetUnpinnedTabAreaRight.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmOrganizationTimesheetUnpinnedTabAreaRight.Location = New System.Drawing.Point(1028, 54)
        Me._frmOrganizationTimesheetUnpinnedTabAreaRight.Name = "_frmOrganizationTimesheetUnpinnedTabAreaRight"
        Me._frmOrganizationTimesheetUnpinnedTabAreaRight.Owner = Me.udmOrgTimesheet
        Me._frmOrganizationTimesheetUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 692)
        Me._frmOrganizationTimesheetUnpinnedTabAreaRight.TabIndex = 18
        '
        '_frmOrganizationTimesheetUnpinnedTabAreaTop
        '
        Me._frmOrganizationTimesheetUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._frmOrganizationTimesheetUnpinnedTabAreaTop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmOrganizationTimesheetUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 54)
        Me._frmOrganizationTimesheetUnpinnedTabAreaTop.Name = "_frmOrganizationTimesheetUnpinnedTabAreaTop"
        Me._frmOrganizationTimesheetUnpinnedTabAreaTop.Owner = Me.udmOrgTimesheet
        Me._frmOrganizationTimesheetUnpinnedTabAreaTop.Size = New System.Drawing.Size(1028, 0)
        Me._frmOrganizationTimesheetUnpinnedTabAreaTop.TabIndex = 19
        '
        '_frmOrganizationTimesheetUnpinnedTabAreaBottom
        '
        Me._frmOrganizationTimesheetUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._frmOrganizationTimesheetUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmOrganizationTimesheetUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 746)
        Me._frmOrganizationTimesheetUnpinnedTabAreaBottom.Name = "_frmOrganizationTimesheetUnpinnedTabAreaBottom"
        Me._frmOrganizationTimesheetUnpinnedTabAreaBottom.Owner = Me.udmOrgTimesheet
        Me._frmOrganizationTimesheetUnpinnedTabAreaBottom.Size = New System.Drawing.Size(1028, 0)
        Me._frmOrganizationTimesheetUnpinnedTabAreaBottom.TabIndex = 20
        '
        '_frmOrganizationTimesheetAutoHideControl
        '
        Me._frmOrganizationTimesheetAutoHideControl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmOrganizationTimesheetAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._frmOrganizationTimesheetAutoHideControl.Name = "_frmOrganizationTimesheetAutoHideControl"
        Me._frmOrganizationTimesheetAutoHideControl.Owner = Me.udmOrgTimesheet
        Me._frmOrganizationTimesheetAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._frmOrganizationTimesheetAutoHideControl.TabIndex = 21
        '
        'lblLeaveDisplay
        '
        Me.lblLeaveDisplay.BackColor = System.Drawing.Color.Transparent
        Me.lblLeaveDisplay.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeaveDisplay.ForeColor = System.Drawing.Color.DarkSeaGreen
        Me.lblLeaveDisplay.Location = New System.Drawing.Point(357, 9)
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
        Appearance6.BorderAlpha = Infragistics.Win.Alpha.Opaque
        Me.udvDay.AllDayEventAreaAppearance = Appearance6
        Me.udvDay.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.Color.DarkGray
        Appearance5.BackColor2 = System.Drawing.Color.Gainsboro
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.VerticalBump
        Appearance5.BorderColor = System.Drawing.Color.LightGray
        Appearance5.FontData.BoldAsString = "True"
        Appearance5.FontData.ItalicAsString = "False"
        Appearance5.FontData.Name = "Tahoma"
        Appearance5.FontData.SizeInPoints = 8.0!
        Appearance5.ForeColor = System.Drawing.Color.Black
        Me.udvDay.Appearance = Appearance5
        Me.udvDay.AppointmentShadowVisible = Infragistics.Win.DefaultableBoolean.[False]
        Me.udvDay.AutoAppointmentDialog = False
        Me.udvDay.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.udvDay.CalendarInfo = Me.UltraCalendarInfo1
        Me.udvDay.CalendarLook = Me.UltraCalendarLook1
        Me.udvDay.ContextMenuStrip = Me.cmsViewDetails
        Me.udvDay.CurrentTimeIndicatorVisible = Infragistics.Win.DefaultableBoolean.True
        Me.udvDay.DayTextFormat = "''"
        Me.udvDay.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.udvDay.Location = New System.Drawing.Point(248, 105)
        Me.udvDay.Name = "udvDay"
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.BorderColor = System.Drawing.Color.Gray
        Me.udvDay.NonWorkingHourTimeSlotAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.Color.DimGray
        Appearance8.BorderColor = System.Drawing.Color.White
        Me.udvDay.SelectedTimeSlotAppearance = Appearance8
        Appearance10.BackColor = System.Drawing.Color.Silver
        Me.udvDay.SelectedVisibleDayAppearance = Appearance10
        Me.udvDay.Size = New System.Drawing.Size(480, 638)
        Me.udvDay.TabIndex = 641
        Me.udvDay.Text = "UltraDayView"
        Appearance17.BackColor = System.Drawing.Color.White
        Appearance17.BackColor2 = System.Drawing.Color.White
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Horizontal
        Appearance17.FontData.BoldAsString = "False"
        Appearance17.ForeColor = System.Drawing.Color.Black
        Me.udvDay.TimeSlotDescriptorAppearance = Appearance17
        Me.udvDay.TimeSlotDescriptorLabelStyle = Infragistics.Win.UltraWinSchedule.TimeSlotDescriptorLabelStyle.Times
        Me.udvDay.TimeSlotInterval = Infragistics.Win.UltraWinSchedule.TimeSlotInterval.ThirtyMinutes
        Me.udvDay.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Appearance18.BackColor = System.Drawing.Color.White
        Appearance18.BorderColor = System.Drawing.Color.Gray
        Me.udvDay.WorkingHourTimeSlotAppearance = Appearance18
        '
        'cmsViewDetails
        '
        Me.cmsViewDetails.BackColor = System.Drawing.Color.White
        Me.cmsViewDetails.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiViewDetails})
        Me.cmsViewDetails.Name = "cmsViewDetails"
        Me.cmsViewDetails.ShowImageMargin = False
        Me.cmsViewDetails.Size = New System.Drawing.Size(113, 26)
        '
        'tsmiViewDetails
        '
        Me.tsmiViewDetails.Enabled = False
        Me.tsmiViewDetails.Name = "tsmiViewDetails"
        Me.tsmiViewDetails.Size = New System.Drawing.Size(112, 22)
        Me.tsmiViewDetails.Text = "View Details"
        '
        'lblHoliday
        '
        Me.lblHoliday.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblHoliday.BackColor = System.Drawing.Color.Transparent
        Me.lblHoliday.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHoliday.ForeColor = System.Drawing.Color.Gray
        Me.lblHoliday.Location = New System.Drawing.Point(347, 112)
        Me.lblHoliday.Name = "lblHoliday"
        Me.lblHoliday.Size = New System.Drawing.Size(358, 30)
        Me.lblHoliday.TabIndex = 661
        Me.lblHoliday.Text = "Holiday"
        Me.lblHoliday.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.lblHoliday.Visible = False
        '
        'ugbDetails
        '
        Me.ugbDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance16
        Me.ugbDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RoundedSharp
        Me.ugbDetails.Controls.Add(Me.lblMonth)
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Controls.Add(Me.lblDate)
        Me.ugbDetails.Controls.Add(Me.btnPrev)
        Me.ugbDetails.Controls.Add(Me.lblStatus)
        Me.ugbDetails.Controls.Add(Me.lblStatusApproved)
        Me.ugbDetails.Controls.Add(Me.picLock)
        Me.ugbDetails.Controls.Add(Me.lblStatusRejected)
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbDetails.HeaderAppearance = Appearance15
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.ugbDetails.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOutsideBorder
        Me.ugbDetails.Location = New System.Drawing.Point(0, 47)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(728, 58)
        Me.ugbDetails.TabIndex = 665
        '
        'lblMonth
        '
        Me.lblMonth.AutoSize = True
        Me.lblMonth.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonth.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblMonth.Location = New System.Drawing.Point(92, 20)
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
        Me.btnNext.Location = New System.Drawing.Point(183, 19)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(16, 16)
        Me.btnNext.TabIndex = 657
        Me.ttOrgTimesheet.SetToolTip(Me.btnNext, "Next")
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.BackColor = System.Drawing.Color.Transparent
        Me.lblDate.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblDate.Location = New System.Drawing.Point(47, 11)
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
        Me.btnPrev.Location = New System.Drawing.Point(24, 19)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(16, 16)
        Me.btnPrev.TabIndex = 658
        Me.ttOrgTimesheet.SetToolTip(Me.btnPrev, "Previous")
        Me.btnPrev.UseVisualStyleBackColor = False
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
        Me.ttOrgTimesheet.SetToolTip(Me.lblStatus, "Submitted")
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
        Me.ttOrgTimesheet.SetToolTip(Me.lblStatusApproved, "Approved")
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
        Me.ttOrgTimesheet.SetToolTip(Me.lblStatusRejected, "Rejected")
        Me.lblStatusRejected.Visible = False
        '
        'lblTime
        '
        Me.lblTime.AutoSize = True
        Me.lblTime.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.lblTime.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTime.Location = New System.Drawing.Point(488, 14)
        Me.lblTime.Name = "lblTime"
        Me.lblTime.Size = New System.Drawing.Size(101, 13)
        Me.lblTime.TabIndex = 664
        Me.lblTime.Text = "Timesheet (Org)"
        Me.lblTime.Visible = False
        '
        'lblSubHeading
        '
        Me.lblSubHeading.AutoSize = True
        Me.lblSubHeading.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.lblSubHeading.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblSubHeading.Location = New System.Drawing.Point(433, 9)
        Me.lblSubHeading.Name = "lblSubHeading"
        Me.lblSubHeading.Size = New System.Drawing.Size(49, 17)
        Me.lblSubHeading.TabIndex = 663
        Me.lblSubHeading.Text = "Sheet"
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
        'frmOrganizationTimesheet
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me._frmOrganizationTimesheetAutoHideControl)
        Me.Controls.Add(Me.lblSubHeading)
        Me.Controls.Add(Me.lblTime)
        Me.Controls.Add(Me.tvOrgTimesheet)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me.lblLeaveDisplay)
        Me.Controls.Add(Me.lblHoliday)
        Me.Controls.Add(Me.udvDay)
        Me.Controls.Add(Me.uebMyTimesheet)
        Me.Controls.Add(Me._frmOrganizationTimesheetUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._frmOrganizationTimesheetUnpinnedTabAreaTop)
        Me.Controls.Add(Me._frmOrganizationTimesheetUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._frmOrganizationTimesheetUnpinnedTabAreaRight)
        Me.Controls.Add(Me.tsOrgTimesheet)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmOrganizationTimesheet"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Organization Timesheet"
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
        Me.tsOrgTimesheet.ResumeLayout(False)
        Me.tsOrgTimesheet.PerformLayout()
        CType(Me.udmOrgTimesheet, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.udvDay, System.ComponentModel.ISupportInitialize).EndInit()
        Me.cmsViewDetails.ResumeLayout(False)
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
