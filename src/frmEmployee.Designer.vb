Partial Class frmEmployee
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEmployee))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle10 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle20 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle21 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab6 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab7 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.utpcGeneral = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.chkIsActive = New System.Windows.Forms.CheckBox
        Me.btnRefreshHoliday = New System.Windows.Forms.Button
        Me.btnAddHoliday = New System.Windows.Forms.Button
        Me.cboHldLst = New System.Windows.Forms.ComboBox
        Me.lblHldList = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.cboReportingManager = New System.Windows.Forms.ComboBox
        Me.txtEmpMobileNo = New System.Windows.Forms.TextBox
        Me.lblReportingManager = New System.Windows.Forms.Label
        Me.btnResfresh = New System.Windows.Forms.Button
        Me.txtEmpEMail = New System.Windows.Forms.TextBox
        Me.btnLReason = New System.Windows.Forms.Button
        Me.txtEmpTelephoneNo = New System.Windows.Forms.TextBox
        Me.txtRemarks = New System.Windows.Forms.TextBox
        Me.txtEmpAddress = New System.Windows.Forms.TextBox
        Me.cboLeavingReason = New System.Windows.Forms.ComboBox
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.dtpLeaveDate = New System.Windows.Forms.DateTimePicker
        Me.txtEmpName = New System.Windows.Forms.TextBox
        Me.dtpJoinDate = New System.Windows.Forms.DateTimePicker
        Me.btnEmployee = New System.Windows.Forms.Button
        Me.lblRemarks = New System.Windows.Forms.Label
        Me.lblEmail = New System.Windows.Forms.Label
        Me.lblLeavingReason = New System.Windows.Forms.Label
        Me.lblDesignation = New System.Windows.Forms.Label
        Me.lblLeaveDate = New System.Windows.Forms.Label
        Me.lblMobileNO = New System.Windows.Forms.Label
        Me.lblJoinDate = New System.Windows.Forms.Label
        Me.cboDesignation = New System.Windows.Forms.ComboBox
        Me.lblTelephoneNo = New System.Windows.Forms.Label
        Me.lblAddress = New System.Windows.Forms.Label
        Me.utpcOthers = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblAdditional = New System.Windows.Forms.Label
        Me.lblOTCPH = New System.Windows.Forms.Label
        Me.txtOTCPH = New System.Windows.Forms.TextBox
        Me.txtBDED = New System.Windows.Forms.TextBox
        Me.lblLOB = New System.Windows.Forms.Label
        Me.lblBDED = New System.Windows.Forms.Label
        Me.lblCost = New System.Windows.Forms.Label
        Me.txtBaseHrs = New System.Windows.Forms.TextBox
        Me.lblLOC = New System.Windows.Forms.Label
        Me.lblBasehrs = New System.Windows.Forms.Label
        Me.lblCC = New System.Windows.Forms.Label
        Me.txtCC = New System.Windows.Forms.TextBox
        Me.txtCost = New System.Windows.Forms.TextBox
        Me.txtLOC = New System.Windows.Forms.TextBox
        Me.txtLOB = New System.Windows.Forms.TextBox
        Me.utpcProject = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnMnuProjectList = New System.Windows.Forms.Button
        Me.cmsProjectList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.lblPMOf = New System.Windows.Forms.Label
        Me.grdPMOf = New System.Windows.Forms.DataGridView
        Me.btnEmpProDelete = New System.Windows.Forms.Button
        Me.btnEmpProAdd = New System.Windows.Forms.Button
        Me.lblProjectList = New System.Windows.Forms.Label
        Me.grdEmpProject = New System.Windows.Forms.DataGridView
        Me.utpcTask = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnMnuTask = New System.Windows.Forms.Button
        Me.cmsTaskList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiTaskAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiTaskDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.btnEmpTkDelete = New System.Windows.Forms.Button
        Me.btnEmpTkAdd = New System.Windows.Forms.Button
        Me.lblTaskList = New System.Windows.Forms.Label
        Me.grdEmpTask = New System.Windows.Forms.DataGridView
        Me.utpcAdhoc = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnMnuAdhocEmployee = New System.Windows.Forms.Button
        Me.cmsAdhocEmployee = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAdhocEmployeeAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAdhocEmployeeDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.btnMnuAdhocProject = New System.Windows.Forms.Button
        Me.cmsAdhocProject = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAdhocProjectAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiAdhocProjectDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.lblAdhEmp = New System.Windows.Forms.Label
        Me.lblAdhPro = New System.Windows.Forms.Label
        Me.btnAdEmpDelete = New System.Windows.Forms.Button
        Me.btnAdProDelete = New System.Windows.Forms.Button
        Me.btnAdEmpAdd = New System.Windows.Forms.Button
        Me.grdAdProject = New System.Windows.Forms.DataGridView
        Me.grdAEmployee = New System.Windows.Forms.DataGridView
        Me.btnAdProAdd = New System.Windows.Forms.Button
        Me.utpcLeave = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnMnuLeave = New System.Windows.Forms.Button
        Me.cmsLeave = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiLeaveAdd = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiLeaveEdit = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiLeaveDelete = New System.Windows.Forms.ToolStripMenuItem
        Me.btnLeaveEdit = New System.Windows.Forms.Button
        Me.btnLeaveDelete = New System.Windows.Forms.Button
        Me.btnLeaveAdd = New System.Windows.Forms.Button
        Me.grdLeave = New System.Windows.Forms.DataGridView
        Me.dtpEffectiveDate = New System.Windows.Forms.DateTimePicker
        Me.lblEffectiveDate = New System.Windows.Forms.Label
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnRefreshPro = New System.Windows.Forms.Button
        Me.btnProfile = New System.Windows.Forms.Button
        Me.lblLoginID = New System.Windows.Forms.Label
        Me.cboProfile = New System.Windows.Forms.ComboBox
        Me.lblPassword = New System.Windows.Forms.Label
        Me.lblProfile = New System.Windows.Forms.Label
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.txtLogin = New System.Windows.Forms.TextBox
        Me.grdEmployee = New System.Windows.Forms.DataGridView
        Me.TlStrip = New System.Windows.Forms.ToolStrip
        Me.btnNew = New System.Windows.Forms.ToolStripButton
        Me.tssNew = New System.Windows.Forms.ToolStripSeparator
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.tssSave = New System.Windows.Forms.ToolStripSeparator
        Me.btnDelete = New System.Windows.Forms.ToolStripButton
        Me.tssDelete = New System.Windows.Forms.ToolStripSeparator
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.btnShowSearch = New System.Windows.Forms.ToolStripButton
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel
        Me.epEmployee = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.grpsearch = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.btnSearchClose = New System.Windows.Forms.Button
        Me.btnSearchCloseold = New System.Windows.Forms.Button
        Me.cboSRM = New System.Windows.Forms.ComboBox
        Me.cboSDesignation = New System.Windows.Forms.ComboBox
        Me.lblSRM = New System.Windows.Forms.Label
        Me.lblSDesignation = New System.Windows.Forms.Label
        Me.btnShowAll = New System.Windows.Forms.Button
        Me.btnSearch = New System.Windows.Forms.Button
        Me.txtEName_Search = New System.Windows.Forms.TextBox
        Me.lblTName = New System.Windows.Forms.Label
        Me.ttEmployee = New System.Windows.Forms.ToolTip(Me.components)
        Me.utcEmployee = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblProDet = New System.Windows.Forms.Label
        Me.lblOrgange = New System.Windows.Forms.Label
        Me.lblEmp = New System.Windows.Forms.Label
        Me.btnNext = New System.Windows.Forms.Button
        Me.lblEmo = New System.Windows.Forms.Label
        Me.btnPrev = New System.Windows.Forms.Button
        Me.lblEmployeeList = New System.Windows.Forms.Label
        Me.utpcGeneral.SuspendLayout()
        Me.utpcOthers.SuspendLayout()
        Me.utpcProject.SuspendLayout()
        Me.cmsProjectList.SuspendLayout()
        CType(Me.grdPMOf, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdEmpProject, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utpcTask.SuspendLayout()
        Me.cmsTaskList.SuspendLayout()
        CType(Me.grdEmpTask, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utpcAdhoc.SuspendLayout()
        Me.cmsAdhocEmployee.SuspendLayout()
        Me.cmsAdhocProject.SuspendLayout()
        CType(Me.grdAdProject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdAEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utpcLeave.SuspendLayout()
        Me.cmsLeave.SuspendLayout()
        CType(Me.grdLeave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.grdEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlStrip.SuspendLayout()
        CType(Me.epEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpsearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpsearch.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel1.SuspendLayout()
        CType(Me.utcEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcEmployee.SuspendLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'utpcGeneral
        '
        Me.utpcGeneral.AutoScroll = True
        Me.utpcGeneral.Controls.Add(Me.chkIsActive)
        Me.utpcGeneral.Controls.Add(Me.btnRefreshHoliday)
        Me.utpcGeneral.Controls.Add(Me.btnAddHoliday)
        Me.utpcGeneral.Controls.Add(Me.cboHldLst)
        Me.utpcGeneral.Controls.Add(Me.lblHldList)
        Me.utpcGeneral.Controls.Add(Me.lblName)
        Me.utpcGeneral.Controls.Add(Me.cboReportingManager)
        Me.utpcGeneral.Controls.Add(Me.txtEmpMobileNo)
        Me.utpcGeneral.Controls.Add(Me.lblReportingManager)
        Me.utpcGeneral.Controls.Add(Me.btnResfresh)
        Me.utpcGeneral.Controls.Add(Me.txtEmpEMail)
        Me.utpcGeneral.Controls.Add(Me.btnLReason)
        Me.utpcGeneral.Controls.Add(Me.txtEmpTelephoneNo)
        Me.utpcGeneral.Controls.Add(Me.txtRemarks)
        Me.utpcGeneral.Controls.Add(Me.txtEmpAddress)
        Me.utpcGeneral.Controls.Add(Me.cboLeavingReason)
        Me.utpcGeneral.Controls.Add(Me.btnRefresh)
        Me.utpcGeneral.Controls.Add(Me.dtpLeaveDate)
        Me.utpcGeneral.Controls.Add(Me.txtEmpName)
        Me.utpcGeneral.Controls.Add(Me.dtpJoinDate)
        Me.utpcGeneral.Controls.Add(Me.btnEmployee)
        Me.utpcGeneral.Controls.Add(Me.lblRemarks)
        Me.utpcGeneral.Controls.Add(Me.lblEmail)
        Me.utpcGeneral.Controls.Add(Me.lblLeavingReason)
        Me.utpcGeneral.Controls.Add(Me.lblDesignation)
        Me.utpcGeneral.Controls.Add(Me.lblLeaveDate)
        Me.utpcGeneral.Controls.Add(Me.lblMobileNO)
        Me.utpcGeneral.Controls.Add(Me.lblJoinDate)
        Me.utpcGeneral.Controls.Add(Me.cboDesignation)
        Me.utpcGeneral.Controls.Add(Me.lblTelephoneNo)
        Me.utpcGeneral.Controls.Add(Me.lblAddress)
        Me.utpcGeneral.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpcGeneral.Name = "utpcGeneral"
        Me.utpcGeneral.Size = New System.Drawing.Size(976, 373)
        '
        'chkIsActive
        '
        Me.chkIsActive.BackColor = System.Drawing.Color.Transparent
        Me.chkIsActive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIsActive.Checked = True
        Me.chkIsActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIsActive.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIsActive.ForeColor = System.Drawing.Color.Black
        Me.chkIsActive.Location = New System.Drawing.Point(33, 265)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Size = New System.Drawing.Size(134, 25)
        Me.chkIsActive.TabIndex = 671
        Me.chkIsActive.Text = "Is Active"
        Me.chkIsActive.UseVisualStyleBackColor = False
        '
        'btnRefreshHoliday
        '
        Me.btnRefreshHoliday.BackgroundImage = CType(resources.GetObject("btnRefreshHoliday.BackgroundImage"), System.Drawing.Image)
        Me.btnRefreshHoliday.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefreshHoliday.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRefreshHoliday.FlatAppearance.BorderSize = 0
        Me.btnRefreshHoliday.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnRefreshHoliday.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshHoliday.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshHoliday.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRefreshHoliday.Location = New System.Drawing.Point(891, 240)
        Me.btnRefreshHoliday.Name = "btnRefreshHoliday"
        Me.btnRefreshHoliday.Size = New System.Drawing.Size(16, 16)
        Me.btnRefreshHoliday.TabIndex = 33
        Me.ttEmployee.SetToolTip(Me.btnRefreshHoliday, "Refresh Holiday List")
        Me.btnRefreshHoliday.UseVisualStyleBackColor = True
        '
        'btnAddHoliday
        '
        Me.btnAddHoliday.BackgroundImage = CType(resources.GetObject("btnAddHoliday.BackgroundImage"), System.Drawing.Image)
        Me.btnAddHoliday.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddHoliday.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddHoliday.FlatAppearance.BorderSize = 0
        Me.btnAddHoliday.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnAddHoliday.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddHoliday.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnAddHoliday.Location = New System.Drawing.Point(865, 240)
        Me.btnAddHoliday.Name = "btnAddHoliday"
        Me.btnAddHoliday.Size = New System.Drawing.Size(16, 16)
        Me.btnAddHoliday.TabIndex = 32
        Me.ttEmployee.SetToolTip(Me.btnAddHoliday, "Go to Holiday Master")
        Me.btnAddHoliday.UseVisualStyleBackColor = True
        '
        'cboHldLst
        '
        Me.cboHldLst.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboHldLst.ForeColor = System.Drawing.Color.Black
        Me.cboHldLst.FormattingEnabled = True
        Me.cboHldLst.Location = New System.Drawing.Point(605, 237)
        Me.cboHldLst.Name = "cboHldLst"
        Me.cboHldLst.Size = New System.Drawing.Size(250, 24)
        Me.cboHldLst.TabIndex = 30
        '
        'lblHldList
        '
        Me.lblHldList.AutoSize = True
        Me.lblHldList.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblHldList.ForeColor = System.Drawing.Color.Black
        Me.lblHldList.Location = New System.Drawing.Point(484, 240)
        Me.lblHldList.Name = "lblHldList"
        Me.lblHldList.Size = New System.Drawing.Size(72, 16)
        Me.lblHldList.TabIndex = 31
        Me.lblHldList.Text = "Holiday List"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.Black
        Me.lblName.Location = New System.Drawing.Point(31, 45)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(53, 16)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Name *"
        '
        'cboReportingManager
        '
        Me.cboReportingManager.ForeColor = System.Drawing.Color.Black
        Me.cboReportingManager.FormattingEnabled = True
        Me.cboReportingManager.Location = New System.Drawing.Point(605, 38)
        Me.cboReportingManager.Name = "cboReportingManager"
        Me.cboReportingManager.Size = New System.Drawing.Size(305, 24)
        Me.cboReportingManager.TabIndex = 29
        '
        'txtEmpMobileNo
        '
        Me.txtEmpMobileNo.ForeColor = System.Drawing.Color.Black
        Me.txtEmpMobileNo.Location = New System.Drawing.Point(153, 187)
        Me.txtEmpMobileNo.MaxLength = 25
        Me.txtEmpMobileNo.Name = "txtEmpMobileNo"
        Me.txtEmpMobileNo.Size = New System.Drawing.Size(305, 23)
        Me.txtEmpMobileNo.TabIndex = 4
        '
        'lblReportingManager
        '
        Me.lblReportingManager.AutoSize = True
        Me.lblReportingManager.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblReportingManager.ForeColor = System.Drawing.Color.Black
        Me.lblReportingManager.Location = New System.Drawing.Point(483, 41)
        Me.lblReportingManager.Name = "lblReportingManager"
        Me.lblReportingManager.Size = New System.Drawing.Size(117, 16)
        Me.lblReportingManager.TabIndex = 28
        Me.lblReportingManager.Text = "Reporting Manager"
        '
        'btnResfresh
        '
        Me.btnResfresh.BackgroundImage = CType(resources.GetObject("btnResfresh.BackgroundImage"), System.Drawing.Image)
        Me.btnResfresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnResfresh.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnResfresh.FlatAppearance.BorderSize = 0
        Me.btnResfresh.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnResfresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnResfresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnResfresh.ForeColor = System.Drawing.Color.Black
        Me.btnResfresh.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnResfresh.Location = New System.Drawing.Point(891, 130)
        Me.btnResfresh.Name = "btnResfresh"
        Me.btnResfresh.Size = New System.Drawing.Size(16, 16)
        Me.btnResfresh.TabIndex = 27
        Me.ttEmployee.SetToolTip(Me.btnResfresh, "Refresh Leaving Reason List")
        Me.btnResfresh.UseVisualStyleBackColor = True
        '
        'txtEmpEMail
        '
        Me.txtEmpEMail.ForeColor = System.Drawing.Color.Black
        Me.txtEmpEMail.Location = New System.Drawing.Point(153, 214)
        Me.txtEmpEMail.MaxLength = 100
        Me.txtEmpEMail.Name = "txtEmpEMail"
        Me.txtEmpEMail.Size = New System.Drawing.Size(305, 23)
        Me.txtEmpEMail.TabIndex = 5
        '
        'btnLReason
        '
        Me.btnLReason.BackgroundImage = CType(resources.GetObject("btnLReason.BackgroundImage"), System.Drawing.Image)
        Me.btnLReason.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLReason.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnLReason.FlatAppearance.BorderSize = 0
        Me.btnLReason.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnLReason.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLReason.ForeColor = System.Drawing.Color.Black
        Me.btnLReason.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnLReason.Location = New System.Drawing.Point(865, 130)
        Me.btnLReason.Name = "btnLReason"
        Me.btnLReason.Size = New System.Drawing.Size(16, 16)
        Me.btnLReason.TabIndex = 26
        Me.ttEmployee.SetToolTip(Me.btnLReason, "Go to Parameter Master")
        Me.btnLReason.UseVisualStyleBackColor = True
        '
        'txtEmpTelephoneNo
        '
        Me.txtEmpTelephoneNo.ForeColor = System.Drawing.Color.Black
        Me.txtEmpTelephoneNo.Location = New System.Drawing.Point(153, 160)
        Me.txtEmpTelephoneNo.MaxLength = 25
        Me.txtEmpTelephoneNo.Name = "txtEmpTelephoneNo"
        Me.txtEmpTelephoneNo.Size = New System.Drawing.Size(305, 23)
        Me.txtEmpTelephoneNo.TabIndex = 3
        '
        'txtRemarks
        '
        Me.txtRemarks.ForeColor = System.Drawing.Color.Black
        Me.txtRemarks.Location = New System.Drawing.Point(605, 155)
        Me.txtRemarks.MaxLength = 100
        Me.txtRemarks.Multiline = True
        Me.txtRemarks.Name = "txtRemarks"
        Me.txtRemarks.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRemarks.Size = New System.Drawing.Size(305, 75)
        Me.txtRemarks.TabIndex = 10
        '
        'txtEmpAddress
        '
        Me.txtEmpAddress.ForeColor = System.Drawing.Color.Black
        Me.txtEmpAddress.Location = New System.Drawing.Point(153, 70)
        Me.txtEmpAddress.MaxLength = 255
        Me.txtEmpAddress.Multiline = True
        Me.txtEmpAddress.Name = "txtEmpAddress"
        Me.txtEmpAddress.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEmpAddress.Size = New System.Drawing.Size(305, 84)
        Me.txtEmpAddress.TabIndex = 2
        '
        'cboLeavingReason
        '
        Me.cboLeavingReason.Enabled = False
        Me.cboLeavingReason.ForeColor = System.Drawing.Color.Black
        Me.cboLeavingReason.FormattingEnabled = True
        Me.cboLeavingReason.Location = New System.Drawing.Point(605, 126)
        Me.cboLeavingReason.Name = "cboLeavingReason"
        Me.cboLeavingReason.Size = New System.Drawing.Size(250, 24)
        Me.cboLeavingReason.TabIndex = 9
        '
        'btnRefresh
        '
        Me.btnRefresh.BackgroundImage = CType(resources.GetObject("btnRefresh.BackgroundImage"), System.Drawing.Image)
        Me.btnRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefresh.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRefresh.FlatAppearance.BorderSize = 0
        Me.btnRefresh.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.Location = New System.Drawing.Point(438, 245)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(16, 16)
        Me.btnRefresh.TabIndex = 25
        Me.ttEmployee.SetToolTip(Me.btnRefresh, "Refresh Designation List")
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'dtpLeaveDate
        '
        Me.dtpLeaveDate.Checked = False
        Me.dtpLeaveDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpLeaveDate.Location = New System.Drawing.Point(605, 96)
        Me.dtpLeaveDate.Name = "dtpLeaveDate"
        Me.dtpLeaveDate.ShowCheckBox = True
        Me.dtpLeaveDate.Size = New System.Drawing.Size(130, 23)
        Me.dtpLeaveDate.TabIndex = 8
        '
        'txtEmpName
        '
        Me.txtEmpName.ForeColor = System.Drawing.Color.Black
        Me.txtEmpName.Location = New System.Drawing.Point(153, 42)
        Me.txtEmpName.MaxLength = 50
        Me.txtEmpName.Name = "txtEmpName"
        Me.txtEmpName.Size = New System.Drawing.Size(305, 23)
        Me.txtEmpName.TabIndex = 1
        '
        'dtpJoinDate
        '
        Me.dtpJoinDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpJoinDate.Location = New System.Drawing.Point(605, 67)
        Me.dtpJoinDate.Name = "dtpJoinDate"
        Me.dtpJoinDate.Size = New System.Drawing.Size(130, 23)
        Me.dtpJoinDate.TabIndex = 7
        '
        'btnEmployee
        '
        Me.btnEmployee.BackgroundImage = CType(resources.GetObject("btnEmployee.BackgroundImage"), System.Drawing.Image)
        Me.btnEmployee.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEmployee.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnEmployee.FlatAppearance.BorderSize = 0
        Me.btnEmployee.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnEmployee.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEmployee.Location = New System.Drawing.Point(412, 245)
        Me.btnEmployee.Name = "btnEmployee"
        Me.btnEmployee.Size = New System.Drawing.Size(16, 16)
        Me.btnEmployee.TabIndex = 24
        Me.ttEmployee.SetToolTip(Me.btnEmployee, "Go to Parameter Master")
        Me.btnEmployee.UseVisualStyleBackColor = True
        '
        'lblRemarks
        '
        Me.lblRemarks.AutoSize = True
        Me.lblRemarks.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblRemarks.ForeColor = System.Drawing.Color.Black
        Me.lblRemarks.Location = New System.Drawing.Point(484, 162)
        Me.lblRemarks.Name = "lblRemarks"
        Me.lblRemarks.Size = New System.Drawing.Size(40, 16)
        Me.lblRemarks.TabIndex = 13
        Me.lblRemarks.Text = "Notes"
        '
        'lblEmail
        '
        Me.lblEmail.AutoSize = True
        Me.lblEmail.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmail.ForeColor = System.Drawing.Color.Black
        Me.lblEmail.Location = New System.Drawing.Point(31, 217)
        Me.lblEmail.Name = "lblEmail"
        Me.lblEmail.Size = New System.Drawing.Size(55, 16)
        Me.lblEmail.TabIndex = 4
        Me.lblEmail.Text = "Email ID"
        '
        'lblLeavingReason
        '
        Me.lblLeavingReason.AutoSize = True
        Me.lblLeavingReason.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblLeavingReason.ForeColor = System.Drawing.Color.Black
        Me.lblLeavingReason.Location = New System.Drawing.Point(484, 128)
        Me.lblLeavingReason.Name = "lblLeavingReason"
        Me.lblLeavingReason.Size = New System.Drawing.Size(97, 16)
        Me.lblLeavingReason.TabIndex = 12
        Me.lblLeavingReason.Text = "Leaving Reason"
        '
        'lblDesignation
        '
        Me.lblDesignation.AutoSize = True
        Me.lblDesignation.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesignation.ForeColor = System.Drawing.Color.Black
        Me.lblDesignation.Location = New System.Drawing.Point(31, 245)
        Me.lblDesignation.Name = "lblDesignation"
        Me.lblDesignation.Size = New System.Drawing.Size(74, 16)
        Me.lblDesignation.TabIndex = 19
        Me.lblDesignation.Text = "Designation"
        '
        'lblLeaveDate
        '
        Me.lblLeaveDate.AutoSize = True
        Me.lblLeaveDate.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblLeaveDate.ForeColor = System.Drawing.Color.Black
        Me.lblLeaveDate.Location = New System.Drawing.Point(484, 98)
        Me.lblLeaveDate.Name = "lblLeaveDate"
        Me.lblLeaveDate.Size = New System.Drawing.Size(81, 16)
        Me.lblLeaveDate.TabIndex = 11
        Me.lblLeaveDate.Text = "Leaving Date"
        '
        'lblMobileNO
        '
        Me.lblMobileNO.AutoSize = True
        Me.lblMobileNO.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMobileNO.ForeColor = System.Drawing.Color.Black
        Me.lblMobileNO.Location = New System.Drawing.Point(31, 190)
        Me.lblMobileNO.Name = "lblMobileNO"
        Me.lblMobileNO.Size = New System.Drawing.Size(68, 16)
        Me.lblMobileNO.TabIndex = 3
        Me.lblMobileNO.Text = "Mobile No."
        '
        'lblJoinDate
        '
        Me.lblJoinDate.AutoSize = True
        Me.lblJoinDate.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblJoinDate.ForeColor = System.Drawing.Color.Black
        Me.lblJoinDate.Location = New System.Drawing.Point(484, 70)
        Me.lblJoinDate.Name = "lblJoinDate"
        Me.lblJoinDate.Size = New System.Drawing.Size(77, 16)
        Me.lblJoinDate.TabIndex = 10
        Me.lblJoinDate.Text = "Joining Date"
        '
        'cboDesignation
        '
        Me.cboDesignation.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboDesignation.ForeColor = System.Drawing.Color.Black
        Me.cboDesignation.FormattingEnabled = True
        Me.cboDesignation.Location = New System.Drawing.Point(153, 241)
        Me.cboDesignation.Name = "cboDesignation"
        Me.cboDesignation.Size = New System.Drawing.Size(248, 24)
        Me.cboDesignation.TabIndex = 6
        '
        'lblTelephoneNo
        '
        Me.lblTelephoneNo.AutoSize = True
        Me.lblTelephoneNo.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTelephoneNo.ForeColor = System.Drawing.Color.Black
        Me.lblTelephoneNo.Location = New System.Drawing.Point(31, 163)
        Me.lblTelephoneNo.Name = "lblTelephoneNo"
        Me.lblTelephoneNo.Size = New System.Drawing.Size(111, 16)
        Me.lblTelephoneNo.TabIndex = 2
        Me.lblTelephoneNo.Text = "Telephone No (s)."
        '
        'lblAddress
        '
        Me.lblAddress.AutoSize = True
        Me.lblAddress.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAddress.ForeColor = System.Drawing.Color.Black
        Me.lblAddress.Location = New System.Drawing.Point(31, 73)
        Me.lblAddress.Name = "lblAddress"
        Me.lblAddress.Size = New System.Drawing.Size(54, 16)
        Me.lblAddress.TabIndex = 1
        Me.lblAddress.Text = "Address"
        '
        'utpcOthers
        '
        Me.utpcOthers.AutoScroll = True
        Me.utpcOthers.Controls.Add(Me.lblAdditional)
        Me.utpcOthers.Controls.Add(Me.lblOTCPH)
        Me.utpcOthers.Controls.Add(Me.txtOTCPH)
        Me.utpcOthers.Controls.Add(Me.txtBDED)
        Me.utpcOthers.Controls.Add(Me.lblLOB)
        Me.utpcOthers.Controls.Add(Me.lblBDED)
        Me.utpcOthers.Controls.Add(Me.lblCost)
        Me.utpcOthers.Controls.Add(Me.txtBaseHrs)
        Me.utpcOthers.Controls.Add(Me.lblLOC)
        Me.utpcOthers.Controls.Add(Me.lblBasehrs)
        Me.utpcOthers.Controls.Add(Me.lblCC)
        Me.utpcOthers.Controls.Add(Me.txtCC)
        Me.utpcOthers.Controls.Add(Me.txtCost)
        Me.utpcOthers.Controls.Add(Me.txtLOC)
        Me.utpcOthers.Controls.Add(Me.txtLOB)
        Me.utpcOthers.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpcOthers.Name = "utpcOthers"
        Me.utpcOthers.Size = New System.Drawing.Size(976, 373)
        '
        'lblAdditional
        '
        Me.lblAdditional.AutoSize = True
        Me.lblAdditional.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAdditional.ForeColor = System.Drawing.Color.Gray
        Me.lblAdditional.Location = New System.Drawing.Point(417, 200)
        Me.lblAdditional.Name = "lblAdditional"
        Me.lblAdditional.Size = New System.Drawing.Size(86, 16)
        Me.lblAdditional.TabIndex = 665
        Me.lblAdditional.Text = "(* Additional)"
        '
        'lblOTCPH
        '
        Me.lblOTCPH.AutoSize = True
        Me.lblOTCPH.BackColor = System.Drawing.Color.Transparent
        Me.lblOTCPH.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblOTCPH.ForeColor = System.Drawing.Color.Black
        Me.lblOTCPH.Location = New System.Drawing.Point(31, 200)
        Me.lblOTCPH.Name = "lblOTCPH"
        Me.lblOTCPH.Size = New System.Drawing.Size(108, 16)
        Me.lblOTCPH.TabIndex = 14
        Me.lblOTCPH.Text = "OT Cost Per Hour"
        '
        'txtOTCPH
        '
        Me.txtOTCPH.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txtOTCPH.ForeColor = System.Drawing.Color.Black
        Me.txtOTCPH.Location = New System.Drawing.Point(177, 197)
        Me.txtOTCPH.MaxLength = 10
        Me.txtOTCPH.Name = "txtOTCPH"
        Me.txtOTCPH.Size = New System.Drawing.Size(234, 23)
        Me.txtOTCPH.TabIndex = 15
        Me.ttEmployee.SetToolTip(Me.txtOTCPH, "Calculation for OT Hours will be cost per hour + OT cost per hour")
        '
        'txtBDED
        '
        Me.txtBDED.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txtBDED.ForeColor = System.Drawing.Color.Black
        Me.txtBDED.Location = New System.Drawing.Point(177, 228)
        Me.txtBDED.MaxLength = 5
        Me.txtBDED.Name = "txtBDED"
        Me.txtBDED.Size = New System.Drawing.Size(234, 23)
        Me.txtBDED.TabIndex = 13
        '
        'lblLOB
        '
        Me.lblLOB.AutoSize = True
        Me.lblLOB.BackColor = System.Drawing.Color.Transparent
        Me.lblLOB.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblLOB.ForeColor = System.Drawing.Color.Black
        Me.lblLOB.Location = New System.Drawing.Point(31, 45)
        Me.lblLOB.Name = "lblLOB"
        Me.lblLOB.Size = New System.Drawing.Size(30, 16)
        Me.lblLOB.TabIndex = 2
        Me.lblLOB.Text = "LOB"
        '
        'lblBDED
        '
        Me.lblBDED.AutoSize = True
        Me.lblBDED.BackColor = System.Drawing.Color.Transparent
        Me.lblBDED.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblBDED.ForeColor = System.Drawing.Color.Black
        Me.lblBDED.Location = New System.Drawing.Point(30, 231)
        Me.lblBDED.Name = "lblBDED"
        Me.lblBDED.Size = New System.Drawing.Size(128, 16)
        Me.lblBDED.TabIndex = 12
        Me.lblBDED.Text = "Back Date Entry Days"
        '
        'lblCost
        '
        Me.lblCost.AutoSize = True
        Me.lblCost.BackColor = System.Drawing.Color.Transparent
        Me.lblCost.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblCost.ForeColor = System.Drawing.Color.Black
        Me.lblCost.Location = New System.Drawing.Point(31, 169)
        Me.lblCost.Name = "lblCost"
        Me.lblCost.Size = New System.Drawing.Size(87, 16)
        Me.lblCost.TabIndex = 0
        Me.lblCost.Text = "Cost Per Hour"
        '
        'txtBaseHrs
        '
        Me.txtBaseHrs.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txtBaseHrs.ForeColor = System.Drawing.Color.Black
        Me.txtBaseHrs.Location = New System.Drawing.Point(177, 135)
        Me.txtBaseHrs.MaxLength = 10
        Me.txtBaseHrs.Name = "txtBaseHrs"
        Me.txtBaseHrs.Size = New System.Drawing.Size(234, 23)
        Me.txtBaseHrs.TabIndex = 11
        Me.txtBaseHrs.Text = "24"
        '
        'lblLOC
        '
        Me.lblLOC.AutoSize = True
        Me.lblLOC.BackColor = System.Drawing.Color.Transparent
        Me.lblLOC.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblLOC.ForeColor = System.Drawing.Color.Black
        Me.lblLOC.Location = New System.Drawing.Point(31, 75)
        Me.lblLOC.Name = "lblLOC"
        Me.lblLOC.Size = New System.Drawing.Size(31, 16)
        Me.lblLOC.TabIndex = 3
        Me.lblLOC.Text = "LOC"
        '
        'lblBasehrs
        '
        Me.lblBasehrs.AutoSize = True
        Me.lblBasehrs.BackColor = System.Drawing.Color.Transparent
        Me.lblBasehrs.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblBasehrs.ForeColor = System.Drawing.Color.Black
        Me.lblBasehrs.Location = New System.Drawing.Point(31, 138)
        Me.lblBasehrs.Name = "lblBasehrs"
        Me.lblBasehrs.Size = New System.Drawing.Size(92, 16)
        Me.lblBasehrs.TabIndex = 10
        Me.lblBasehrs.Text = "Baseline Hours"
        '
        'lblCC
        '
        Me.lblCC.AutoSize = True
        Me.lblCC.BackColor = System.Drawing.Color.Transparent
        Me.lblCC.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblCC.ForeColor = System.Drawing.Color.Black
        Me.lblCC.Location = New System.Drawing.Point(31, 107)
        Me.lblCC.Name = "lblCC"
        Me.lblCC.Size = New System.Drawing.Size(24, 16)
        Me.lblCC.TabIndex = 4
        Me.lblCC.Text = "CC"
        '
        'txtCC
        '
        Me.txtCC.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txtCC.ForeColor = System.Drawing.Color.Black
        Me.txtCC.Location = New System.Drawing.Point(177, 104)
        Me.txtCC.MaxLength = 25
        Me.txtCC.Name = "txtCC"
        Me.txtCC.Size = New System.Drawing.Size(234, 23)
        Me.txtCC.TabIndex = 9
        '
        'txtCost
        '
        Me.txtCost.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txtCost.ForeColor = System.Drawing.Color.Black
        Me.txtCost.Location = New System.Drawing.Point(177, 166)
        Me.txtCost.MaxLength = 10
        Me.txtCost.Name = "txtCost"
        Me.txtCost.Size = New System.Drawing.Size(234, 23)
        Me.txtCost.TabIndex = 5
        '
        'txtLOC
        '
        Me.txtLOC.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txtLOC.ForeColor = System.Drawing.Color.Black
        Me.txtLOC.Location = New System.Drawing.Point(177, 72)
        Me.txtLOC.MaxLength = 25
        Me.txtLOC.Name = "txtLOC"
        Me.txtLOC.Size = New System.Drawing.Size(234, 23)
        Me.txtLOC.TabIndex = 8
        '
        'txtLOB
        '
        Me.txtLOB.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txtLOB.ForeColor = System.Drawing.Color.Black
        Me.txtLOB.Location = New System.Drawing.Point(178, 42)
        Me.txtLOB.MaxLength = 25
        Me.txtLOB.Name = "txtLOB"
        Me.txtLOB.Size = New System.Drawing.Size(234, 23)
        Me.txtLOB.TabIndex = 7
        '
        'utpcProject
        '
        Me.utpcProject.AutoScroll = True
        Me.utpcProject.Controls.Add(Me.btnMnuProjectList)
        Me.utpcProject.Controls.Add(Me.lblPMOf)
        Me.utpcProject.Controls.Add(Me.grdPMOf)
        Me.utpcProject.Controls.Add(Me.btnEmpProDelete)
        Me.utpcProject.Controls.Add(Me.btnEmpProAdd)
        Me.utpcProject.Controls.Add(Me.lblProjectList)
        Me.utpcProject.Controls.Add(Me.grdEmpProject)
        Me.utpcProject.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpcProject.Name = "utpcProject"
        Me.utpcProject.Size = New System.Drawing.Size(976, 373)
        '
        'btnMnuProjectList
        '
        Me.btnMnuProjectList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMnuProjectList.BackgroundImage = My.Resources.Resources.more2022
        Me.btnMnuProjectList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMnuProjectList.ContextMenuStrip = Me.cmsProjectList
        Me.btnMnuProjectList.FlatAppearance.BorderSize = 0
        Me.btnMnuProjectList.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnMnuProjectList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMnuProjectList.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMnuProjectList.ForeColor = System.Drawing.Color.Black
        Me.btnMnuProjectList.Location = New System.Drawing.Point(460, 39)
        Me.btnMnuProjectList.Name = "btnMnuProjectList"
        Me.btnMnuProjectList.Size = New System.Drawing.Size(24, 24)
        Me.btnMnuProjectList.TabIndex = 626
        Me.ttEmployee.SetToolTip(Me.btnMnuProjectList, "Click to add Project list")
        Me.btnMnuProjectList.UseVisualStyleBackColor = True
        '
        'cmsProjectList
        '
        Me.cmsProjectList.BackColor = System.Drawing.Color.White
        Me.cmsProjectList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmAdd, Me.tsmDelete})
        Me.cmsProjectList.Name = "cmsProduct"
        Me.cmsProjectList.Size = New System.Drawing.Size(111, 48)
        '
        'tsmAdd
        '
        Me.tsmAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmAdd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmAdd.Name = "tsmAdd"
        Me.tsmAdd.Size = New System.Drawing.Size(110, 22)
        Me.tsmAdd.Text = "Add"
        Me.tsmAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmDelete
        '
        Me.tsmDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmDelete.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmDelete.Name = "tsmDelete"
        Me.tsmDelete.Size = New System.Drawing.Size(110, 22)
        Me.tsmDelete.Text = "Delete"
        Me.tsmDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblPMOf
        '
        Me.lblPMOf.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblPMOf.BackColor = System.Drawing.Color.Transparent
        Me.lblPMOf.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblPMOf.ForeColor = System.Drawing.Color.Black
        Me.lblPMOf.Location = New System.Drawing.Point(548, 45)
        Me.lblPMOf.Name = "lblPMOf"
        Me.lblPMOf.Size = New System.Drawing.Size(223, 19)
        Me.lblPMOf.TabIndex = 625
        Me.lblPMOf.Text = "Project Manager of"
        '
        'grdPMOf
        '
        Me.grdPMOf.AllowUserToAddRows = False
        Me.grdPMOf.AllowUserToDeleteRows = False
        Me.grdPMOf.AllowUserToOrderColumns = True
        Me.grdPMOf.AllowUserToResizeRows = False
        Me.grdPMOf.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdPMOf.BackgroundColor = System.Drawing.Color.White
        Me.grdPMOf.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdPMOf.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdPMOf.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 9.75!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdPMOf.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.grdPMOf.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdPMOf.EnableHeadersVisualStyles = False
        Me.grdPMOf.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdPMOf.Location = New System.Drawing.Point(551, 67)
        Me.grdPMOf.MultiSelect = False
        Me.grdPMOf.Name = "grdPMOf"
        Me.grdPMOf.ReadOnly = True
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.grdPMOf.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.grdPMOf.RowHeadersVisible = False
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Black
        Me.grdPMOf.RowsDefaultCellStyle = DataGridViewCellStyle13
        Me.grdPMOf.RowTemplate.Height = 20
        Me.grdPMOf.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPMOf.Size = New System.Drawing.Size(377, 291)
        Me.grdPMOf.TabIndex = 624
        '
        'btnEmpProDelete
        '
        Me.btnEmpProDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEmpProDelete.BackColor = System.Drawing.Color.Red
        Me.btnEmpProDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEmpProDelete.FlatAppearance.BorderSize = 0
        Me.btnEmpProDelete.Location = New System.Drawing.Point(181, 7)
        Me.btnEmpProDelete.Name = "btnEmpProDelete"
        Me.btnEmpProDelete.Size = New System.Drawing.Size(63, 23)
        Me.btnEmpProDelete.TabIndex = 623
        Me.btnEmpProDelete.Text = "Delete"
        Me.ttEmployee.SetToolTip(Me.btnEmpProDelete, "Delete Project")
        Me.btnEmpProDelete.UseVisualStyleBackColor = False
        Me.btnEmpProDelete.Visible = False
        '
        'btnEmpProAdd
        '
        Me.btnEmpProAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEmpProAdd.BackColor = System.Drawing.Color.Red
        Me.btnEmpProAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEmpProAdd.FlatAppearance.BorderSize = 0
        Me.btnEmpProAdd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmpProAdd.ForeColor = System.Drawing.Color.Black
        Me.btnEmpProAdd.Location = New System.Drawing.Point(250, 9)
        Me.btnEmpProAdd.Name = "btnEmpProAdd"
        Me.btnEmpProAdd.Size = New System.Drawing.Size(63, 23)
        Me.btnEmpProAdd.TabIndex = 622
        Me.btnEmpProAdd.Text = "Add"
        Me.ttEmployee.SetToolTip(Me.btnEmpProAdd, "Add Project")
        Me.btnEmpProAdd.UseVisualStyleBackColor = False
        Me.btnEmpProAdd.Visible = False
        '
        'lblProjectList
        '
        Me.lblProjectList.BackColor = System.Drawing.Color.Transparent
        Me.lblProjectList.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblProjectList.ForeColor = System.Drawing.Color.Black
        Me.lblProjectList.Location = New System.Drawing.Point(31, 45)
        Me.lblProjectList.Name = "lblProjectList"
        Me.lblProjectList.Size = New System.Drawing.Size(223, 19)
        Me.lblProjectList.TabIndex = 14
        Me.lblProjectList.Text = "Project List"
        '
        'grdEmpProject
        '
        Me.grdEmpProject.AllowUserToAddRows = False
        Me.grdEmpProject.AllowUserToDeleteRows = False
        Me.grdEmpProject.AllowUserToOrderColumns = True
        Me.grdEmpProject.AllowUserToResizeRows = False
        Me.grdEmpProject.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdEmpProject.BackgroundColor = System.Drawing.Color.White
        Me.grdEmpProject.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdEmpProject.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdEmpProject.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Tahoma", 9.75!)
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdEmpProject.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.grdEmpProject.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdEmpProject.EnableHeadersVisualStyles = False
        Me.grdEmpProject.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdEmpProject.Location = New System.Drawing.Point(34, 67)
        Me.grdEmpProject.MultiSelect = False
        Me.grdEmpProject.Name = "grdEmpProject"
        Me.grdEmpProject.ReadOnly = True
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.grdEmpProject.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.grdEmpProject.RowHeadersVisible = False
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.Black
        Me.grdEmpProject.RowsDefaultCellStyle = DataGridViewCellStyle16
        Me.grdEmpProject.RowTemplate.Height = 20
        Me.grdEmpProject.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdEmpProject.Size = New System.Drawing.Size(450, 291)
        Me.grdEmpProject.TabIndex = 0
        '
        'utpcTask
        '
        Me.utpcTask.AutoScroll = True
        Me.utpcTask.Controls.Add(Me.btnMnuTask)
        Me.utpcTask.Controls.Add(Me.btnEmpTkDelete)
        Me.utpcTask.Controls.Add(Me.btnEmpTkAdd)
        Me.utpcTask.Controls.Add(Me.lblTaskList)
        Me.utpcTask.Controls.Add(Me.grdEmpTask)
        Me.utpcTask.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpcTask.Name = "utpcTask"
        Me.utpcTask.Size = New System.Drawing.Size(976, 373)
        '
        'btnMnuTask
        '
        Me.btnMnuTask.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMnuTask.BackgroundImage = My.Resources.Resources.more2022
        Me.btnMnuTask.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMnuTask.ContextMenuStrip = Me.cmsTaskList
        Me.btnMnuTask.FlatAppearance.BorderSize = 0
        Me.btnMnuTask.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnMnuTask.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMnuTask.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMnuTask.ForeColor = System.Drawing.Color.Black
        Me.btnMnuTask.Location = New System.Drawing.Point(917, 38)
        Me.btnMnuTask.Name = "btnMnuTask"
        Me.btnMnuTask.Size = New System.Drawing.Size(24, 24)
        Me.btnMnuTask.TabIndex = 627
        Me.ttEmployee.SetToolTip(Me.btnMnuTask, "Click to add Project list")
        Me.btnMnuTask.UseVisualStyleBackColor = True
        '
        'cmsTaskList
        '
        Me.cmsTaskList.BackColor = System.Drawing.Color.White
        Me.cmsTaskList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiTaskAdd, Me.tsmiTaskDelete})
        Me.cmsTaskList.Name = "cmsProduct"
        Me.cmsTaskList.Size = New System.Drawing.Size(111, 48)
        '
        'tsmiTaskAdd
        '
        Me.tsmiTaskAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiTaskAdd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiTaskAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiTaskAdd.Name = "tsmiTaskAdd"
        Me.tsmiTaskAdd.Size = New System.Drawing.Size(110, 22)
        Me.tsmiTaskAdd.Text = "Add"
        Me.tsmiTaskAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiTaskDelete
        '
        Me.tsmiTaskDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiTaskDelete.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiTaskDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiTaskDelete.Name = "tsmiTaskDelete"
        Me.tsmiTaskDelete.Size = New System.Drawing.Size(110, 22)
        Me.tsmiTaskDelete.Text = "Delete"
        Me.tsmiTaskDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnEmpTkDelete
        '
        Me.btnEmpTkDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEmpTkDelete.BackColor = System.Drawing.Color.DarkRed
        Me.btnEmpTkDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEmpTkDelete.FlatAppearance.BorderSize = 0
        Me.btnEmpTkDelete.Location = New System.Drawing.Point(689, 12)
        Me.btnEmpTkDelete.Name = "btnEmpTkDelete"
        Me.btnEmpTkDelete.Size = New System.Drawing.Size(63, 23)
        Me.btnEmpTkDelete.TabIndex = 625
        Me.btnEmpTkDelete.Text = "Delete"
        Me.ttEmployee.SetToolTip(Me.btnEmpTkDelete, "Delete Task")
        Me.btnEmpTkDelete.UseVisualStyleBackColor = False
        Me.btnEmpTkDelete.Visible = False
        '
        'btnEmpTkAdd
        '
        Me.btnEmpTkAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnEmpTkAdd.BackColor = System.Drawing.Color.DarkRed
        Me.btnEmpTkAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEmpTkAdd.FlatAppearance.BorderSize = 0
        Me.btnEmpTkAdd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmpTkAdd.Location = New System.Drawing.Point(620, 12)
        Me.btnEmpTkAdd.Name = "btnEmpTkAdd"
        Me.btnEmpTkAdd.Size = New System.Drawing.Size(63, 23)
        Me.btnEmpTkAdd.TabIndex = 624
        Me.btnEmpTkAdd.Text = "Add"
        Me.ttEmployee.SetToolTip(Me.btnEmpTkAdd, "Add Task")
        Me.btnEmpTkAdd.UseVisualStyleBackColor = False
        Me.btnEmpTkAdd.Visible = False
        '
        'lblTaskList
        '
        Me.lblTaskList.BackColor = System.Drawing.Color.Transparent
        Me.lblTaskList.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblTaskList.ForeColor = System.Drawing.Color.Black
        Me.lblTaskList.Location = New System.Drawing.Point(31, 45)
        Me.lblTaskList.Name = "lblTaskList"
        Me.lblTaskList.Size = New System.Drawing.Size(235, 19)
        Me.lblTaskList.TabIndex = 15
        Me.lblTaskList.Text = "Task List"
        '
        'grdEmpTask
        '
        Me.grdEmpTask.AllowUserToAddRows = False
        Me.grdEmpTask.AllowUserToDeleteRows = False
        Me.grdEmpTask.AllowUserToOrderColumns = True
        Me.grdEmpTask.AllowUserToResizeRows = False
        Me.grdEmpTask.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdEmpTask.BackgroundColor = System.Drawing.Color.White
        Me.grdEmpTask.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdEmpTask.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdEmpTask.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Tahoma", 9.75!)
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdEmpTask.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.grdEmpTask.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdEmpTask.EnableHeadersVisualStyles = False
        Me.grdEmpTask.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdEmpTask.Location = New System.Drawing.Point(32, 67)
        Me.grdEmpTask.MultiSelect = False
        Me.grdEmpTask.Name = "grdEmpTask"
        Me.grdEmpTask.ReadOnly = True
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.grdEmpTask.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.grdEmpTask.RowHeadersVisible = False
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.Black
        Me.grdEmpTask.RowsDefaultCellStyle = DataGridViewCellStyle19
        Me.grdEmpTask.RowTemplate.Height = 20
        Me.grdEmpTask.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdEmpTask.Size = New System.Drawing.Size(910, 292)
        Me.grdEmpTask.TabIndex = 0
        '
        'utpcAdhoc
        '
        Me.utpcAdhoc.AutoScroll = True
        Me.utpcAdhoc.Controls.Add(Me.btnMnuAdhocEmployee)
        Me.utpcAdhoc.Controls.Add(Me.btnMnuAdhocProject)
        Me.utpcAdhoc.Controls.Add(Me.lblAdhEmp)
        Me.utpcAdhoc.Controls.Add(Me.lblAdhPro)
        Me.utpcAdhoc.Controls.Add(Me.btnAdEmpDelete)
        Me.utpcAdhoc.Controls.Add(Me.btnAdProDelete)
        Me.utpcAdhoc.Controls.Add(Me.btnAdEmpAdd)
        Me.utpcAdhoc.Controls.Add(Me.grdAdProject)
        Me.utpcAdhoc.Controls.Add(Me.grdAEmployee)
        Me.utpcAdhoc.Controls.Add(Me.btnAdProAdd)
        Me.utpcAdhoc.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpcAdhoc.Name = "utpcAdhoc"
        Me.utpcAdhoc.Size = New System.Drawing.Size(976, 373)
        '
        'btnMnuAdhocEmployee
        '
        Me.btnMnuAdhocEmployee.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMnuAdhocEmployee.BackgroundImage = My.Resources.Resources.more2022
        Me.btnMnuAdhocEmployee.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMnuAdhocEmployee.ContextMenuStrip = Me.cmsAdhocEmployee
        Me.btnMnuAdhocEmployee.FlatAppearance.BorderSize = 0
        Me.btnMnuAdhocEmployee.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnMnuAdhocEmployee.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMnuAdhocEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMnuAdhocEmployee.ForeColor = System.Drawing.Color.Black
        Me.btnMnuAdhocEmployee.Location = New System.Drawing.Point(935, 39)
        Me.btnMnuAdhocEmployee.Name = "btnMnuAdhocEmployee"
        Me.btnMnuAdhocEmployee.Size = New System.Drawing.Size(24, 24)
        Me.btnMnuAdhocEmployee.TabIndex = 633
        Me.ttEmployee.SetToolTip(Me.btnMnuAdhocEmployee, "Click to add Project list")
        Me.btnMnuAdhocEmployee.UseVisualStyleBackColor = True
        '
        'cmsAdhocEmployee
        '
        Me.cmsAdhocEmployee.BackColor = System.Drawing.Color.White
        Me.cmsAdhocEmployee.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdhocEmployeeAdd, Me.tsmiAdhocEmployeeDelete})
        Me.cmsAdhocEmployee.Name = "cmsProduct"
        Me.cmsAdhocEmployee.Size = New System.Drawing.Size(111, 48)
        '
        'tsmiAdhocEmployeeAdd
        '
        Me.tsmiAdhocEmployeeAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiAdhocEmployeeAdd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiAdhocEmployeeAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiAdhocEmployeeAdd.Name = "tsmiAdhocEmployeeAdd"
        Me.tsmiAdhocEmployeeAdd.Size = New System.Drawing.Size(110, 22)
        Me.tsmiAdhocEmployeeAdd.Text = "Add"
        Me.tsmiAdhocEmployeeAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiAdhocEmployeeDelete
        '
        Me.tsmiAdhocEmployeeDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiAdhocEmployeeDelete.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiAdhocEmployeeDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiAdhocEmployeeDelete.Name = "tsmiAdhocEmployeeDelete"
        Me.tsmiAdhocEmployeeDelete.Size = New System.Drawing.Size(110, 22)
        Me.tsmiAdhocEmployeeDelete.Text = "Delete"
        Me.tsmiAdhocEmployeeDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnMnuAdhocProject
        '
        Me.btnMnuAdhocProject.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMnuAdhocProject.BackgroundImage = My.Resources.Resources.more2022
        Me.btnMnuAdhocProject.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMnuAdhocProject.ContextMenuStrip = Me.cmsAdhocProject
        Me.btnMnuAdhocProject.FlatAppearance.BorderSize = 0
        Me.btnMnuAdhocProject.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnMnuAdhocProject.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMnuAdhocProject.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMnuAdhocProject.ForeColor = System.Drawing.Color.Black
        Me.btnMnuAdhocProject.Location = New System.Drawing.Point(434, 39)
        Me.btnMnuAdhocProject.Name = "btnMnuAdhocProject"
        Me.btnMnuAdhocProject.Size = New System.Drawing.Size(24, 24)
        Me.btnMnuAdhocProject.TabIndex = 632
        Me.ttEmployee.SetToolTip(Me.btnMnuAdhocProject, "Click to add Project list")
        Me.btnMnuAdhocProject.UseVisualStyleBackColor = True
        '
        'cmsAdhocProject
        '
        Me.cmsAdhocProject.BackColor = System.Drawing.Color.White
        Me.cmsAdhocProject.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAdhocProjectAdd, Me.tsmiAdhocProjectDelete})
        Me.cmsAdhocProject.Name = "cmsProduct"
        Me.cmsAdhocProject.Size = New System.Drawing.Size(111, 48)
        '
        'tsmiAdhocProjectAdd
        '
        Me.tsmiAdhocProjectAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiAdhocProjectAdd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiAdhocProjectAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiAdhocProjectAdd.Name = "tsmiAdhocProjectAdd"
        Me.tsmiAdhocProjectAdd.Size = New System.Drawing.Size(110, 22)
        Me.tsmiAdhocProjectAdd.Text = "Add"
        Me.tsmiAdhocProjectAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiAdhocProjectDelete
        '
        Me.tsmiAdhocProjectDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiAdhocProjectDelete.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiAdhocProjectDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiAdhocProjectDelete.Name = "tsmiAdhocProjectDelete"
        Me.tsmiAdhocProjectDelete.Size = New System.Drawing.Size(110, 22)
        Me.tsmiAdhocProjectDelete.Text = "Delete"
        Me.tsmiAdhocProjectDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblAdhEmp
        '
        Me.lblAdhEmp.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblAdhEmp.BackColor = System.Drawing.Color.Transparent
        Me.lblAdhEmp.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAdhEmp.ForeColor = System.Drawing.Color.Black
        Me.lblAdhEmp.Location = New System.Drawing.Point(527, 45)
        Me.lblAdhEmp.Name = "lblAdhEmp"
        Me.lblAdhEmp.Size = New System.Drawing.Size(124, 19)
        Me.lblAdhEmp.TabIndex = 631
        Me.lblAdhEmp.Text = "Adhoc Employee"
        '
        'lblAdhPro
        '
        Me.lblAdhPro.BackColor = System.Drawing.Color.Transparent
        Me.lblAdhPro.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblAdhPro.ForeColor = System.Drawing.Color.Black
        Me.lblAdhPro.Location = New System.Drawing.Point(31, 45)
        Me.lblAdhPro.Name = "lblAdhPro"
        Me.lblAdhPro.Size = New System.Drawing.Size(143, 19)
        Me.lblAdhPro.TabIndex = 630
        Me.lblAdhPro.Text = "Adhoc Project"
        '
        'btnAdEmpDelete
        '
        Me.btnAdEmpDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdEmpDelete.BackColor = System.Drawing.Color.DarkRed
        Me.btnAdEmpDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAdEmpDelete.FlatAppearance.BorderSize = 0
        Me.btnAdEmpDelete.Location = New System.Drawing.Point(768, 12)
        Me.btnAdEmpDelete.Name = "btnAdEmpDelete"
        Me.btnAdEmpDelete.Size = New System.Drawing.Size(63, 23)
        Me.btnAdEmpDelete.TabIndex = 629
        Me.btnAdEmpDelete.Text = "Delete"
        Me.ttEmployee.SetToolTip(Me.btnAdEmpDelete, "Delete Adhoc Employee")
        Me.btnAdEmpDelete.UseVisualStyleBackColor = False
        Me.btnAdEmpDelete.Visible = False
        '
        'btnAdProDelete
        '
        Me.btnAdProDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdProDelete.BackColor = System.Drawing.Color.DarkRed
        Me.btnAdProDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAdProDelete.FlatAppearance.BorderSize = 0
        Me.btnAdProDelete.Location = New System.Drawing.Point(266, 8)
        Me.btnAdProDelete.Name = "btnAdProDelete"
        Me.btnAdProDelete.Size = New System.Drawing.Size(63, 23)
        Me.btnAdProDelete.TabIndex = 627
        Me.btnAdProDelete.Text = "Delete"
        Me.ttEmployee.SetToolTip(Me.btnAdProDelete, "Delete Adhoc Project")
        Me.btnAdProDelete.UseVisualStyleBackColor = False
        Me.btnAdProDelete.Visible = False
        '
        'btnAdEmpAdd
        '
        Me.btnAdEmpAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdEmpAdd.BackColor = System.Drawing.Color.DarkRed
        Me.btnAdEmpAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAdEmpAdd.FlatAppearance.BorderSize = 0
        Me.btnAdEmpAdd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdEmpAdd.Location = New System.Drawing.Point(699, 12)
        Me.btnAdEmpAdd.Name = "btnAdEmpAdd"
        Me.btnAdEmpAdd.Size = New System.Drawing.Size(63, 23)
        Me.btnAdEmpAdd.TabIndex = 628
        Me.btnAdEmpAdd.Text = "Add"
        Me.ttEmployee.SetToolTip(Me.btnAdEmpAdd, "Add Adhoc Employee")
        Me.btnAdEmpAdd.UseVisualStyleBackColor = False
        Me.btnAdEmpAdd.Visible = False
        '
        'grdAdProject
        '
        Me.grdAdProject.AllowUserToAddRows = False
        Me.grdAdProject.AllowUserToDeleteRows = False
        Me.grdAdProject.AllowUserToOrderColumns = True
        Me.grdAdProject.AllowUserToResizeRows = False
        Me.grdAdProject.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdAdProject.BackgroundColor = System.Drawing.Color.White
        Me.grdAdProject.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdAdProject.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdAdProject.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 9.75!)
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdAdProject.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.grdAdProject.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdAdProject.EnableHeadersVisualStyles = False
        Me.grdAdProject.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdAdProject.Location = New System.Drawing.Point(34, 67)
        Me.grdAdProject.MultiSelect = False
        Me.grdAdProject.Name = "grdAdProject"
        Me.grdAdProject.ReadOnly = True
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.grdAdProject.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.grdAdProject.RowHeadersVisible = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        Me.grdAdProject.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.grdAdProject.RowTemplate.Height = 20
        Me.grdAdProject.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdAdProject.Size = New System.Drawing.Size(424, 288)
        Me.grdAdProject.TabIndex = 0
        '
        'grdAEmployee
        '
        Me.grdAEmployee.AllowUserToAddRows = False
        Me.grdAEmployee.AllowUserToDeleteRows = False
        Me.grdAEmployee.AllowUserToOrderColumns = True
        Me.grdAEmployee.AllowUserToResizeRows = False
        Me.grdAEmployee.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdAEmployee.BackgroundColor = System.Drawing.Color.White
        Me.grdAEmployee.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdAEmployee.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdAEmployee.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle8.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 9.75!)
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdAEmployee.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.grdAEmployee.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdAEmployee.EnableHeadersVisualStyles = False
        Me.grdAEmployee.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdAEmployee.Location = New System.Drawing.Point(525, 67)
        Me.grdAEmployee.MultiSelect = False
        Me.grdAEmployee.Name = "grdAEmployee"
        Me.grdAEmployee.ReadOnly = True
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.grdAEmployee.RowHeadersDefaultCellStyle = DataGridViewCellStyle9
        Me.grdAEmployee.RowHeadersVisible = False
        DataGridViewCellStyle10.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle10.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle10.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle10.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle10.SelectionForeColor = System.Drawing.Color.Black
        Me.grdAEmployee.RowsDefaultCellStyle = DataGridViewCellStyle10
        Me.grdAEmployee.RowTemplate.Height = 20
        Me.grdAEmployee.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdAEmployee.Size = New System.Drawing.Size(434, 288)
        Me.grdAEmployee.TabIndex = 0
        '
        'btnAdProAdd
        '
        Me.btnAdProAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnAdProAdd.BackColor = System.Drawing.Color.DarkRed
        Me.btnAdProAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAdProAdd.FlatAppearance.BorderSize = 0
        Me.btnAdProAdd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdProAdd.Location = New System.Drawing.Point(193, 8)
        Me.btnAdProAdd.Name = "btnAdProAdd"
        Me.btnAdProAdd.Size = New System.Drawing.Size(63, 23)
        Me.btnAdProAdd.TabIndex = 626
        Me.btnAdProAdd.Text = "Add"
        Me.ttEmployee.SetToolTip(Me.btnAdProAdd, "Add Adhoc Project")
        Me.btnAdProAdd.UseVisualStyleBackColor = False
        Me.btnAdProAdd.Visible = False
        '
        'utpcLeave
        '
        Me.utpcLeave.AutoScroll = True
        Me.utpcLeave.Controls.Add(Me.btnMnuLeave)
        Me.utpcLeave.Controls.Add(Me.btnLeaveEdit)
        Me.utpcLeave.Controls.Add(Me.btnLeaveDelete)
        Me.utpcLeave.Controls.Add(Me.btnLeaveAdd)
        Me.utpcLeave.Controls.Add(Me.grdLeave)
        Me.utpcLeave.Controls.Add(Me.dtpEffectiveDate)
        Me.utpcLeave.Controls.Add(Me.lblEffectiveDate)
        Me.utpcLeave.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpcLeave.Name = "utpcLeave"
        Me.utpcLeave.Size = New System.Drawing.Size(976, 373)
        '
        'btnMnuLeave
        '
        Me.btnMnuLeave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMnuLeave.BackgroundImage = My.Resources.Resources.more2022
        Me.btnMnuLeave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMnuLeave.ContextMenuStrip = Me.cmsLeave
        Me.btnMnuLeave.FlatAppearance.BorderSize = 0
        Me.btnMnuLeave.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnMnuLeave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMnuLeave.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMnuLeave.ForeColor = System.Drawing.Color.Black
        Me.btnMnuLeave.Location = New System.Drawing.Point(914, 42)
        Me.btnMnuLeave.Name = "btnMnuLeave"
        Me.btnMnuLeave.Size = New System.Drawing.Size(24, 24)
        Me.btnMnuLeave.TabIndex = 633
        Me.ttEmployee.SetToolTip(Me.btnMnuLeave, "Click to add Project list")
        Me.btnMnuLeave.UseVisualStyleBackColor = True
        '
        'cmsLeave
        '
        Me.cmsLeave.BackColor = System.Drawing.Color.White
        Me.cmsLeave.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiLeaveAdd, Me.tsmiLeaveEdit, Me.tsmiLeaveDelete})
        Me.cmsLeave.Name = "cmsProduct"
        Me.cmsLeave.Size = New System.Drawing.Size(111, 70)
        '
        'tsmiLeaveAdd
        '
        Me.tsmiLeaveAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiLeaveAdd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiLeaveAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiLeaveAdd.Name = "tsmiLeaveAdd"
        Me.tsmiLeaveAdd.Size = New System.Drawing.Size(110, 22)
        Me.tsmiLeaveAdd.Text = "Add"
        Me.tsmiLeaveAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiLeaveEdit
        '
        Me.tsmiLeaveEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiLeaveEdit.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiLeaveEdit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiLeaveEdit.Name = "tsmiLeaveEdit"
        Me.tsmiLeaveEdit.Size = New System.Drawing.Size(110, 22)
        Me.tsmiLeaveEdit.Text = "Edit"
        Me.tsmiLeaveEdit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiLeaveDelete
        '
        Me.tsmiLeaveDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiLeaveDelete.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiLeaveDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiLeaveDelete.Name = "tsmiLeaveDelete"
        Me.tsmiLeaveDelete.Size = New System.Drawing.Size(110, 22)
        Me.tsmiLeaveDelete.Text = "Delete"
        Me.tsmiLeaveDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'btnLeaveEdit
        '
        Me.btnLeaveEdit.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLeaveEdit.BackColor = System.Drawing.Color.DarkRed
        Me.btnLeaveEdit.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLeaveEdit.FlatAppearance.BorderSize = 0
        Me.btnLeaveEdit.ForeColor = System.Drawing.Color.Black
        Me.btnLeaveEdit.Location = New System.Drawing.Point(573, 19)
        Me.btnLeaveEdit.Name = "btnLeaveEdit"
        Me.btnLeaveEdit.Size = New System.Drawing.Size(63, 23)
        Me.btnLeaveEdit.TabIndex = 626
        Me.btnLeaveEdit.Text = "Edit"
        Me.ttEmployee.SetToolTip(Me.btnLeaveEdit, "Edit Leave")
        Me.btnLeaveEdit.UseVisualStyleBackColor = False
        Me.btnLeaveEdit.Visible = False
        '
        'btnLeaveDelete
        '
        Me.btnLeaveDelete.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLeaveDelete.BackColor = System.Drawing.Color.DarkRed
        Me.btnLeaveDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLeaveDelete.FlatAppearance.BorderSize = 0
        Me.btnLeaveDelete.Location = New System.Drawing.Point(657, 17)
        Me.btnLeaveDelete.Name = "btnLeaveDelete"
        Me.btnLeaveDelete.Size = New System.Drawing.Size(63, 23)
        Me.btnLeaveDelete.TabIndex = 625
        Me.btnLeaveDelete.Text = "Delete"
        Me.ttEmployee.SetToolTip(Me.btnLeaveDelete, "Delete Leave")
        Me.btnLeaveDelete.UseVisualStyleBackColor = False
        Me.btnLeaveDelete.Visible = False
        '
        'btnLeaveAdd
        '
        Me.btnLeaveAdd.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnLeaveAdd.BackColor = System.Drawing.Color.DarkRed
        Me.btnLeaveAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnLeaveAdd.FlatAppearance.BorderSize = 0
        Me.btnLeaveAdd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnLeaveAdd.Location = New System.Drawing.Point(494, 17)
        Me.btnLeaveAdd.Name = "btnLeaveAdd"
        Me.btnLeaveAdd.Size = New System.Drawing.Size(63, 23)
        Me.btnLeaveAdd.TabIndex = 624
        Me.btnLeaveAdd.Text = "Add"
        Me.ttEmployee.SetToolTip(Me.btnLeaveAdd, "Add Leave")
        Me.btnLeaveAdd.UseVisualStyleBackColor = False
        Me.btnLeaveAdd.Visible = False
        '
        'grdLeave
        '
        Me.grdLeave.AllowUserToAddRows = False
        Me.grdLeave.AllowUserToDeleteRows = False
        Me.grdLeave.AllowUserToOrderColumns = True
        Me.grdLeave.AllowUserToResizeRows = False
        Me.grdLeave.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdLeave.BackgroundColor = System.Drawing.Color.White
        Me.grdLeave.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdLeave.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdLeave.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Tahoma", 9.75!)
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdLeave.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.grdLeave.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdLeave.EnableHeadersVisualStyles = False
        Me.grdLeave.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdLeave.Location = New System.Drawing.Point(34, 71)
        Me.grdLeave.MultiSelect = False
        Me.grdLeave.Name = "grdLeave"
        Me.grdLeave.ReadOnly = True
        DataGridViewCellStyle20.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.grdLeave.RowHeadersDefaultCellStyle = DataGridViewCellStyle20
        Me.grdLeave.RowHeadersVisible = False
        DataGridViewCellStyle21.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle21.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle21.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle21.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle21.SelectionForeColor = System.Drawing.Color.Black
        Me.grdLeave.RowsDefaultCellStyle = DataGridViewCellStyle21
        Me.grdLeave.RowTemplate.Height = 20
        Me.grdLeave.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdLeave.Size = New System.Drawing.Size(908, 278)
        Me.grdLeave.TabIndex = 9
        '
        'dtpEffectiveDate
        '
        Me.dtpEffectiveDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEffectiveDate.Location = New System.Drawing.Point(130, 42)
        Me.dtpEffectiveDate.Name = "dtpEffectiveDate"
        Me.dtpEffectiveDate.Size = New System.Drawing.Size(101, 23)
        Me.dtpEffectiveDate.TabIndex = 8
        '
        'lblEffectiveDate
        '
        Me.lblEffectiveDate.AutoSize = True
        Me.lblEffectiveDate.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblEffectiveDate.ForeColor = System.Drawing.Color.Black
        Me.lblEffectiveDate.Location = New System.Drawing.Point(31, 45)
        Me.lblEffectiveDate.Name = "lblEffectiveDate"
        Me.lblEffectiveDate.Size = New System.Drawing.Size(86, 16)
        Me.lblEffectiveDate.TabIndex = 0
        Me.lblEffectiveDate.Text = "Effective Date"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.AutoScroll = True
        Me.UltraTabPageControl1.Controls.Add(Me.btnRefreshPro)
        Me.UltraTabPageControl1.Controls.Add(Me.btnProfile)
        Me.UltraTabPageControl1.Controls.Add(Me.lblLoginID)
        Me.UltraTabPageControl1.Controls.Add(Me.cboProfile)
        Me.UltraTabPageControl1.Controls.Add(Me.lblPassword)
        Me.UltraTabPageControl1.Controls.Add(Me.lblProfile)
        Me.UltraTabPageControl1.Controls.Add(Me.txtPassword)
        Me.UltraTabPageControl1.Controls.Add(Me.txtLogin)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 24)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(976, 373)
        '
        'btnRefreshPro
        '
        Me.btnRefreshPro.BackgroundImage = My.Resources.Resources.bRefresh2022
        Me.btnRefreshPro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefreshPro.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRefreshPro.FlatAppearance.BorderSize = 0
        Me.btnRefreshPro.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnRefreshPro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshPro.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshPro.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnRefreshPro.Location = New System.Drawing.Point(388, 102)
        Me.btnRefreshPro.Name = "btnRefreshPro"
        Me.btnRefreshPro.Size = New System.Drawing.Size(16, 16)
        Me.btnRefreshPro.TabIndex = 27
        Me.ttEmployee.SetToolTip(Me.btnRefreshPro, "Refresh Profile List")
        Me.btnRefreshPro.UseVisualStyleBackColor = True
        '
        'btnProfile
        '
        Me.btnProfile.BackgroundImage = My.Resources.Resources.bAdd2022
        Me.btnProfile.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnProfile.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnProfile.FlatAppearance.BorderSize = 0
        Me.btnProfile.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnProfile.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProfile.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnProfile.Location = New System.Drawing.Point(364, 102)
        Me.btnProfile.Name = "btnProfile"
        Me.btnProfile.Size = New System.Drawing.Size(16, 16)
        Me.btnProfile.TabIndex = 26
        Me.ttEmployee.SetToolTip(Me.btnProfile, "Go to Profile Rights")
        Me.btnProfile.UseVisualStyleBackColor = True
        '
        'lblLoginID
        '
        Me.lblLoginID.AutoSize = True
        Me.lblLoginID.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoginID.ForeColor = System.Drawing.Color.Black
        Me.lblLoginID.Location = New System.Drawing.Point(31, 45)
        Me.lblLoginID.Name = "lblLoginID"
        Me.lblLoginID.Size = New System.Drawing.Size(66, 16)
        Me.lblLoginID.TabIndex = 1
        Me.lblLoginID.Text = "Login ID *"
        '
        'cboProfile
        '
        Me.cboProfile.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProfile.ForeColor = System.Drawing.Color.Black
        Me.cboProfile.FormattingEnabled = True
        Me.cboProfile.Location = New System.Drawing.Point(118, 100)
        Me.cboProfile.Name = "cboProfile"
        Me.cboProfile.Size = New System.Drawing.Size(238, 24)
        Me.cboProfile.TabIndex = 13
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPassword.ForeColor = System.Drawing.Color.Black
        Me.lblPassword.Location = New System.Drawing.Point(31, 74)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(75, 16)
        Me.lblPassword.TabIndex = 2
        Me.lblPassword.Text = "Password *"
        '
        'lblProfile
        '
        Me.lblProfile.AutoSize = True
        Me.lblProfile.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProfile.ForeColor = System.Drawing.Color.Black
        Me.lblProfile.Location = New System.Drawing.Point(31, 103)
        Me.lblProfile.Name = "lblProfile"
        Me.lblProfile.Size = New System.Drawing.Size(56, 16)
        Me.lblProfile.TabIndex = 3
        Me.lblProfile.Text = "Profile *"
        '
        'txtPassword
        '
        Me.txtPassword.ForeColor = System.Drawing.Color.Black
        Me.txtPassword.Location = New System.Drawing.Point(118, 71)
        Me.txtPassword.MaxLength = 10
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtPassword.Size = New System.Drawing.Size(290, 23)
        Me.txtPassword.TabIndex = 12
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'txtLogin
        '
        Me.txtLogin.ForeColor = System.Drawing.Color.Black
        Me.txtLogin.Location = New System.Drawing.Point(118, 42)
        Me.txtLogin.MaxLength = 10
        Me.txtLogin.Name = "txtLogin"
        Me.txtLogin.Size = New System.Drawing.Size(290, 23)
        Me.txtLogin.TabIndex = 11
        '
        'grdEmployee
        '
        Me.grdEmployee.AllowUserToAddRows = False
        Me.grdEmployee.AllowUserToDeleteRows = False
        Me.grdEmployee.AllowUserToOrderColumns = True
        Me.grdEmployee.AllowUserToResizeRows = False
        Me.grdEmployee.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdEmployee.BackgroundColor = System.Drawing.Color.White
        Me.grdEmployee.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdEmployee.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdEmployee.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdEmployee.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdEmployee.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdEmployee.EnableHeadersVisualStyles = False
        Me.grdEmployee.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdEmployee.Location = New System.Drawing.Point(24, 91)
        Me.grdEmployee.MultiSelect = False
        Me.grdEmployee.Name = "grdEmployee"
        Me.grdEmployee.ReadOnly = True
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdEmployee.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdEmployee.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.grdEmployee.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdEmployee.RowTemplate.Height = 20
        Me.grdEmployee.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdEmployee.Size = New System.Drawing.Size(980, 228)
        Me.grdEmployee.TabIndex = 0
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.tssNew, Me.btnSave, Me.tssSave, Me.btnDelete, Me.tssDelete, Me.btnClose, Me.btnShowSearch, Me.tsptitle})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(1028, 50)
        Me.TlStrip.TabIndex = 12
        Me.TlStrip.Text = "ToolStrip"
        '
        'btnNew
        '
        Me.btnNew.Image = My.Resources.Resources.New2022
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnNew.Margin = New System.Windows.Forms.Padding(0)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnNew.Size = New System.Drawing.Size(56, 40)
        Me.btnNew.Text = "New"
        Me.btnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tssNew
        '
        Me.tssNew.Name = "tssNew"
        Me.tssNew.Size = New System.Drawing.Size(6, 40)
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save2022
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnSave.Size = New System.Drawing.Size(57, 40)
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tssSave
        '
        Me.tssSave.Name = "tssSave"
        Me.tssSave.Size = New System.Drawing.Size(6, 40)
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Resources.Delete2022
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(0)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnDelete.Size = New System.Drawing.Size(67, 40)
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tssDelete
        '
        Me.tssDelete.Name = "tssDelete"
        Me.tssDelete.Size = New System.Drawing.Size(6, 40)
        Me.tssDelete.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!)
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 38)
        Me.btnClose.Text = "r"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.ToolTipText = "Close"
        '
        'btnShowSearch
        '
        Me.btnShowSearch.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.btnShowSearch.ForeColor = System.Drawing.Color.Black
        Me.btnShowSearch.Image = My.Resources.Resources.Search2022
        Me.btnShowSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnShowSearch.Margin = New System.Windows.Forms.Padding(0)
        Me.btnShowSearch.Name = "btnShowSearch"
        Me.btnShowSearch.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnShowSearch.Size = New System.Drawing.Size(68, 40)
        Me.btnShowSearch.Text = "Search"
        Me.btnShowSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsptitle
        '
        Me.tsptitle.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsptitle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsptitle.Font = New System.Drawing.Font("Verdana", 18.0!)
        Me.tsptitle.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsptitle.Name = "tsptitle"
        Me.tsptitle.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tsptitle.Size = New System.Drawing.Size(134, 38)
        Me.tsptitle.Text = "Employee"
        '
        'epEmployee
        '
        Me.epEmployee.ContainerControl = Me
        '
        'grpsearch
        '
        Me.grpsearch.Anchor = System.Windows.Forms.AnchorStyles.Top
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.BackColor2 = System.Drawing.Color.White
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance12.FontData.Name = "Tahoma"
        Appearance12.FontData.SizeInPoints = 12.0!
        Me.grpsearch.Appearance = Appearance12
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance8.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance8.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grpsearch.ContentAreaAppearance = Appearance8
        Me.grpsearch.Controls.Add(Me.UltraExpandableGroupBoxPanel1)
        Me.grpsearch.ExpandedSize = New System.Drawing.Size(345, 211)
        Me.grpsearch.ExpansionIndicator = Infragistics.Win.Misc.GroupBoxExpansionIndicator.Far
        Me.grpsearch.ExpansionIndicatorCollapsed = My.Resources.Resources.Search_w_2022
        Me.grpsearch.ExpansionIndicatorExpanded = My.Resources.Resources.Search_w_2022
        Me.grpsearch.ForeColor = System.Drawing.Color.Black
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance13.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance13.ForeColor = System.Drawing.Color.Black
        Me.grpsearch.HeaderAppearance = Appearance13
        Me.grpsearch.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4Thick
        Me.grpsearch.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance9.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance9.FontData.BoldAsString = "False"
        Appearance9.ForeColor = System.Drawing.Color.White
        Me.grpsearch.HeaderCollapsedAppearance = Appearance9
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance10.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance10.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance10.FontData.BoldAsString = "False"
        Appearance10.ForeColor = System.Drawing.Color.White
        Me.grpsearch.HeaderExpandedAppearance = Appearance10
        Appearance1.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.grpsearch.HeaderHotTrackingAppearance = Appearance1
        Me.grpsearch.Location = New System.Drawing.Point(436, 12)
        Me.grpsearch.Name = "grpsearch"
        Me.grpsearch.Size = New System.Drawing.Size(345, 211)
        Me.grpsearch.TabIndex = 22
        Me.grpsearch.Text = "Search"
        Me.grpsearch.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.grpsearch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.grpsearch.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.OutlookGroup
        Me.grpsearch.Visible = False
        '
        'UltraExpandableGroupBoxPanel1
        '
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnSearchClose)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnSearchCloseold)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.cboSRM)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.cboSDesignation)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblSRM)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblSDesignation)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnShowAll)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnSearch)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.txtEName_Search)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblTName)
        Me.UltraExpandableGroupBoxPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraExpandableGroupBoxPanel1.Location = New System.Drawing.Point(3, 26)
        Me.UltraExpandableGroupBoxPanel1.Name = "UltraExpandableGroupBoxPanel1"
        Me.UltraExpandableGroupBoxPanel1.Size = New System.Drawing.Size(339, 182)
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
        Me.btnSearchClose.Location = New System.Drawing.Point(15, 133)
        Me.btnSearchClose.Name = "btnSearchClose"
        Me.btnSearchClose.Size = New System.Drawing.Size(75, 26)
        Me.btnSearchClose.TabIndex = 66
        Me.btnSearchClose.Text = "Close"
        Me.btnSearchClose.UseVisualStyleBackColor = False
        '
        'btnSearchCloseold
        '
        Me.btnSearchCloseold.AutoSize = True
        Me.btnSearchCloseold.BackColor = System.Drawing.Color.Transparent
        Me.btnSearchCloseold.FlatAppearance.BorderSize = 0
        Me.btnSearchCloseold.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnSearchCloseold.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchCloseold.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnSearchCloseold.ForeColor = System.Drawing.Color.Black
        Me.btnSearchCloseold.Location = New System.Drawing.Point(330, 2)
        Me.btnSearchCloseold.Name = "btnSearchCloseold"
        Me.btnSearchCloseold.Size = New System.Drawing.Size(35, 29)
        Me.btnSearchCloseold.TabIndex = 65
        Me.btnSearchCloseold.Text = "r"
        Me.btnSearchCloseold.UseVisualStyleBackColor = False
        Me.btnSearchCloseold.Visible = False
        '
        'cboSRM
        '
        Me.cboSRM.BackColor = System.Drawing.Color.White
        Me.cboSRM.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.cboSRM.FormattingEnabled = True
        Me.cboSRM.Location = New System.Drawing.Point(131, 83)
        Me.cboSRM.Name = "cboSRM"
        Me.cboSRM.Size = New System.Drawing.Size(190, 24)
        Me.cboSRM.TabIndex = 31
        '
        'cboSDesignation
        '
        Me.cboSDesignation.BackColor = System.Drawing.Color.White
        Me.cboSDesignation.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.cboSDesignation.FormattingEnabled = True
        Me.cboSDesignation.Location = New System.Drawing.Point(131, 52)
        Me.cboSDesignation.Name = "cboSDesignation"
        Me.cboSDesignation.Size = New System.Drawing.Size(190, 24)
        Me.cboSDesignation.TabIndex = 30
        '
        'lblSRM
        '
        Me.lblSRM.AutoSize = True
        Me.lblSRM.BackColor = System.Drawing.Color.Transparent
        Me.lblSRM.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblSRM.Location = New System.Drawing.Point(12, 86)
        Me.lblSRM.Name = "lblSRM"
        Me.lblSRM.Size = New System.Drawing.Size(117, 16)
        Me.lblSRM.TabIndex = 7
        Me.lblSRM.Text = "Reporting Manager"
        '
        'lblSDesignation
        '
        Me.lblSDesignation.AutoSize = True
        Me.lblSDesignation.BackColor = System.Drawing.Color.Transparent
        Me.lblSDesignation.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblSDesignation.Location = New System.Drawing.Point(12, 55)
        Me.lblSDesignation.Name = "lblSDesignation"
        Me.lblSDesignation.Size = New System.Drawing.Size(74, 16)
        Me.lblSDesignation.TabIndex = 6
        Me.lblSDesignation.Text = "Designation"
        '
        'btnShowAll
        '
        Me.btnShowAll.BackColor = System.Drawing.Color.White
        Me.btnShowAll.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnShowAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnShowAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowAll.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowAll.ForeColor = System.Drawing.Color.Black
        Me.btnShowAll.Location = New System.Drawing.Point(165, 133)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(75, 26)
        Me.btnShowAll.TabIndex = 5
        Me.btnShowAll.Text = "Show All "
        Me.btnShowAll.UseVisualStyleBackColor = False
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnSearch.FlatAppearance.BorderSize = 0
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.ForeColor = System.Drawing.Color.White
        Me.btnSearch.Location = New System.Drawing.Point(246, 133)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 26)
        Me.btnSearch.TabIndex = 4
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'txtEName_Search
        '
        Me.txtEName_Search.BackColor = System.Drawing.Color.White
        Me.txtEName_Search.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txtEName_Search.Location = New System.Drawing.Point(131, 22)
        Me.txtEName_Search.Name = "txtEName_Search"
        Me.txtEName_Search.Size = New System.Drawing.Size(190, 23)
        Me.txtEName_Search.TabIndex = 2
        '
        'lblTName
        '
        Me.lblTName.AutoSize = True
        Me.lblTName.BackColor = System.Drawing.Color.Transparent
        Me.lblTName.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblTName.Location = New System.Drawing.Point(12, 25)
        Me.lblTName.Name = "lblTName"
        Me.lblTName.Size = New System.Drawing.Size(41, 16)
        Me.lblTName.TabIndex = 0
        Me.lblTName.Text = "Name"
        '
        'utcEmployee
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance2.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance2.BorderColor = System.Drawing.Color.White
        Appearance2.ForeColor = System.Drawing.Color.White
        Me.utcEmployee.ActiveTabAppearance = Appearance2
        Me.utcEmployee.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.FontData.SizeInPoints = 10.0!
        Appearance5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.utcEmployee.Appearance = Appearance5
        Appearance3.BackColor = System.Drawing.Color.White
        Me.utcEmployee.ClientAreaAppearance = Appearance3
        Me.utcEmployee.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcEmployee.Controls.Add(Me.utpcGeneral)
        Me.utcEmployee.Controls.Add(Me.utpcOthers)
        Me.utcEmployee.Controls.Add(Me.utpcProject)
        Me.utcEmployee.Controls.Add(Me.utpcTask)
        Me.utcEmployee.Controls.Add(Me.utpcAdhoc)
        Me.utcEmployee.Controls.Add(Me.utpcLeave)
        Me.utcEmployee.Controls.Add(Me.UltraTabPageControl1)
        Me.utcEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Appearance6.ForeColor = System.Drawing.Color.Black
        Me.utcEmployee.HotTrackAppearance = Appearance6
        Me.utcEmployee.Location = New System.Drawing.Point(26, 336)
        Me.utcEmployee.Name = "utcEmployee"
        Appearance4.FontData.BoldAsString = "False"
        Appearance4.ForeColor = System.Drawing.Color.White
        Me.utcEmployee.SelectedTabAppearance = Appearance4
        Me.utcEmployee.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcEmployee.Size = New System.Drawing.Size(978, 398)
        Me.utcEmployee.SpaceAfterTabs = New Infragistics.Win.DefaultableInteger(10)
        Me.utcEmployee.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.FlatThin
        Appearance14.BackColor = System.Drawing.Color.White
        Me.utcEmployee.TabHeaderAreaAppearance = Appearance14
        Me.utcEmployee.TabIndex = 23
        Me.utcEmployee.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Me.utcEmployee.TabPadding = New System.Drawing.Size(10, 2)
        UltraTab1.FixedWidth = 100
        UltraTab1.Key = "General"
        UltraTab1.TabPage = Me.utpcGeneral
        UltraTab1.Text = "General"
        UltraTab2.FixedWidth = 100
        UltraTab2.Key = "Others"
        UltraTab2.TabPage = Me.utpcOthers
        UltraTab2.Text = "Others"
        UltraTab3.FixedWidth = 100
        UltraTab3.Key = "Project"
        UltraTab3.TabPage = Me.utpcProject
        UltraTab3.Text = "Project"
        UltraTab4.FixedWidth = 100
        UltraTab4.Key = "Task"
        UltraTab4.TabPage = Me.utpcTask
        UltraTab4.Text = "Task"
        UltraTab5.FixedWidth = 100
        UltraTab5.Key = "Adhoc"
        UltraTab5.TabPage = Me.utpcAdhoc
        UltraTab5.Text = "Adhoc"
        UltraTab6.FixedWidth = 100
        UltraTab6.Key = "Leave"
        UltraTab6.TabPage = Me.utpcLeave
        UltraTab6.Text = "Leave"
        UltraTab7.FixedWidth = 150
        UltraTab7.Key = "Login Details"
        UltraTab7.TabPage = Me.UltraTabPageControl1
        UltraTab7.Text = "Login Details"
        Me.utcEmployee.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5, UltraTab6, UltraTab7})
        Me.utcEmployee.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(976, 373)
        '
        'ugbDetails
        '
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance7
        Me.ugbDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Office2003Ribbon
        Me.ugbDetails.Controls.Add(Me.lblProDet)
        Me.ugbDetails.Controls.Add(Me.lblOrgange)
        Me.ugbDetails.Controls.Add(Me.lblEmp)
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Controls.Add(Me.lblEmo)
        Me.ugbDetails.Controls.Add(Me.btnPrev)
        Me.ugbDetails.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbDetails.HeaderAppearance = Appearance11
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.ugbDetails.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOutsideBorder
        Me.ugbDetails.Location = New System.Drawing.Point(0, 688)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(1028, 58)
        Me.ugbDetails.TabIndex = 664
        Me.ugbDetails.Visible = False
        '
        'lblProDet
        '
        Me.lblProDet.AutoSize = True
        Me.lblProDet.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProDet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblProDet.Location = New System.Drawing.Point(176, 11)
        Me.lblProDet.Name = "lblProDet"
        Me.lblProDet.Size = New System.Drawing.Size(107, 32)
        Me.lblProDet.TabIndex = 670
        Me.lblProDet.Text = "Details"
        '
        'lblOrgange
        '
        Me.lblOrgange.AutoSize = True
        Me.lblOrgange.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrgange.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblOrgange.Location = New System.Drawing.Point(281, 11)
        Me.lblOrgange.Name = "lblOrgange"
        Me.lblOrgange.Size = New System.Drawing.Size(0, 32)
        Me.lblOrgange.TabIndex = 669
        '
        'lblEmp
        '
        Me.lblEmp.AutoSize = True
        Me.lblEmp.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmp.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblEmp.Location = New System.Drawing.Point(811, 25)
        Me.lblEmp.Name = "lblEmp"
        Me.lblEmp.Size = New System.Drawing.Size(0, 18)
        Me.lblEmp.TabIndex = 663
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
        Me.btnNext.Location = New System.Drawing.Point(950, 20)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(30, 26)
        Me.btnNext.TabIndex = 657
        Me.btnNext.UseVisualStyleBackColor = False
        Me.btnNext.Visible = False
        '
        'lblEmo
        '
        Me.lblEmo.AutoSize = True
        Me.lblEmo.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmo.ForeColor = System.Drawing.Color.White
        Me.lblEmo.Location = New System.Drawing.Point(39, 11)
        Me.lblEmo.Name = "lblEmo"
        Me.lblEmo.Size = New System.Drawing.Size(146, 32)
        Me.lblEmo.TabIndex = 664
        Me.lblEmo.Text = "Employee"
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
        Me.btnPrev.Location = New System.Drawing.Point(776, 20)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(30, 26)
        Me.btnPrev.TabIndex = 658
        Me.btnPrev.UseVisualStyleBackColor = False
        Me.btnPrev.Visible = False
        '
        'lblEmployeeList
        '
        Me.lblEmployeeList.AutoSize = True
        Me.lblEmployeeList.BackColor = System.Drawing.Color.Transparent
        Me.lblEmployeeList.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployeeList.Location = New System.Drawing.Point(25, 67)
        Me.lblEmployeeList.Name = "lblEmployeeList"
        Me.lblEmployeeList.Size = New System.Drawing.Size(96, 16)
        Me.lblEmployeeList.TabIndex = 66479
        Me.lblEmployeeList.Text = "Employee List"
        '
        'frmEmployee
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me.lblEmployeeList)
        Me.Controls.Add(Me.grpsearch)
        Me.Controls.Add(Me.utcEmployee)
        Me.Controls.Add(Me.TlStrip)
        Me.Controls.Add(Me.grdEmployee)
        Me.Controls.Add(Me.ugbDetails)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmEmployee"
        Me.Text = "Employee"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.utpcGeneral.ResumeLayout(False)
        Me.utpcGeneral.PerformLayout()
        Me.utpcOthers.ResumeLayout(False)
        Me.utpcOthers.PerformLayout()
        Me.utpcProject.ResumeLayout(False)
        Me.cmsProjectList.ResumeLayout(False)
        CType(Me.grdPMOf, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdEmpProject, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utpcTask.ResumeLayout(False)
        Me.cmsTaskList.ResumeLayout(False)
        CType(Me.grdEmpTask, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utpcAdhoc.ResumeLayout(False)
        Me.cmsAdhocEmployee.ResumeLayout(False)
        Me.cmsAdhocProject.ResumeLayout(False)
        CType(Me.grdAdProject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdAEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utpcLeave.ResumeLayout(False)
        Me.utpcLeave.PerformLayout()
        Me.cmsLeave.ResumeLayout(False)
        CType(Me.grdLeave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        CType(Me.grdEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.epEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpsearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpsearch.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.PerformLayout()
        CType(Me.utcEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcEmployee.ResumeLayout(False)
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
