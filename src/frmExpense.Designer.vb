Partial Class frmExpense
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmExpense))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle15 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle16 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle17 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle18 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle19 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim Appearance124 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance125 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance126 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance127 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance128 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance129 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtNote = New System.Windows.Forms.TextBox()
        Me.lblNote = New System.Windows.Forms.Label()
        Me.cboSubtask = New System.Windows.Forms.ComboBox()
        Me.cboTask = New System.Windows.Forms.ComboBox()
        Me.lblTask = New System.Windows.Forms.Label()
        Me.lblSubtask = New System.Windows.Forms.Label()
        Me.cboWork = New System.Windows.Forms.ComboBox()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.cboProject = New System.Windows.Forms.ComboBox()
        Me.btnAddProject = New System.Windows.Forms.Button()
        Me.btnRefProject = New System.Windows.Forms.Button()
        Me.lblWork = New System.Windows.Forms.Label()
        Me.dtpExpDate = New System.Windows.Forms.DateTimePicker()
        Me.lblExpenseDate = New System.Windows.Forms.Label()
        Me.btnAddWork = New System.Windows.Forms.Button()
        Me.btnRefWork = New System.Windows.Forms.Button()
        Me.lblEmployee = New System.Windows.Forms.Label()
        Me.txtEmpName = New System.Windows.Forms.TextBox()
        Me.utpcExpenseDetails = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnMnuExpenseDetails = New System.Windows.Forms.Button()
        Me.cmsExpenseDetails = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiExpenseDetailsAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiExpenseDetailsEdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiExpenseDetailsDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblTotalAmount = New System.Windows.Forms.Label()
        Me.lblExpDetails = New System.Windows.Forms.Label()
        Me.grdExpDetails = New System.Windows.Forms.DataGridView()
        Me.utpcLink = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnMnuLink = New System.Windows.Forms.Button()
        Me.cmsLink = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiLinkView = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLinkAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLinkDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblLink = New System.Windows.Forms.Label()
        Me.grdExpLink = New System.Windows.Forms.DataGridView()
        Me.utpcAttachment = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnMnuAttachment = New System.Windows.Forms.Button()
        Me.cmsAttachment = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAttachmentView = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAttachmentAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAttachmentDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblExpAttchment = New System.Windows.Forms.Label()
        Me.grdExpAttchment = New System.Windows.Forms.DataGridView()
        Me.utpcFTP = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnMnuAttachmentS = New System.Windows.Forms.Button()
        Me.cmsAttachmentS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAttachmentSview = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAttachmentSadd = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAttachmentSdelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblFTP = New System.Windows.Forms.Label()
        Me.grdFTP = New System.Windows.Forms.DataGridView()
        Me.btnDeleteLink = New System.Windows.Forms.Button()
        Me.btnViewLink = New System.Windows.Forms.Button()
        Me.btnAddLink = New System.Windows.Forms.Button()
        Me.btnEditExpense = New System.Windows.Forms.Button()
        Me.btnDeleteExpense = New System.Windows.Forms.Button()
        Me.btnAddExpense = New System.Windows.Forms.Button()
        Me.btnDeleteAtt = New System.Windows.Forms.Button()
        Me.btnViewAtt = New System.Windows.Forms.Button()
        Me.btnAddAtt = New System.Windows.Forms.Button()
        Me.btnDeleteFTP = New System.Windows.Forms.Button()
        Me.btnVieFTP = New System.Windows.Forms.Button()
        Me.btnAddFTP = New System.Windows.Forms.Button()
        Me.tsExpense = New System.Windows.Forms.ToolStrip()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.tssNew = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.tssSave = New System.Windows.Forms.ToolStripSeparator()
        Me.btnDelete = New System.Windows.Forms.ToolStripButton()
        Me.tssDelete = New System.Windows.Forms.ToolStripSeparator()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.btnShowSearch = New System.Windows.Forms.ToolStripButton()
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel()
        Me.grdExpense = New System.Windows.Forms.DataGridView()
        Me.ttExpense = New System.Windows.Forms.ToolTip(Me.components)
        Me.epExpense = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.utcExpense = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.grpsearch = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.uegbpSubmitTimesheet = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.btnSearchClose = New System.Windows.Forms.Button()
        Me.dtpSToDate = New System.Windows.Forms.DateTimePicker()
        Me.lblToDate = New System.Windows.Forms.Label()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.cboStatus = New System.Windows.Forms.ComboBox()
        Me.lblSEmployee = New System.Windows.Forms.Label()
        Me.cboSEmployee = New System.Windows.Forms.ComboBox()
        Me.btnShowAll = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.dtpSExpFromDate = New System.Windows.Forms.DateTimePicker()
        Me.lblSFromDate = New System.Windows.Forms.Label()
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblExpDet = New System.Windows.Forms.Label()
        Me.lblOrgange = New System.Windows.Forms.Label()
        Me.lblExse = New System.Windows.Forms.Label()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.lblExp = New System.Windows.Forms.Label()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.lblExpenseDetails = New System.Windows.Forms.Label()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.utpcExpenseDetails.SuspendLayout()
        Me.cmsExpenseDetails.SuspendLayout()
        CType(Me.grdExpDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utpcLink.SuspendLayout()
        Me.cmsLink.SuspendLayout()
        CType(Me.grdExpLink, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utpcAttachment.SuspendLayout()
        Me.cmsAttachment.SuspendLayout()
        CType(Me.grdExpAttchment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utpcFTP.SuspendLayout()
        Me.cmsAttachmentS.SuspendLayout()
        CType(Me.grdFTP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsExpense.SuspendLayout()
        CType(Me.grdExpense, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.epExpense, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.utcExpense, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcExpense.SuspendLayout()
        CType(Me.grpsearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpsearch.SuspendLayout()
        Me.uegbpSubmitTimesheet.SuspendLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.AutoScroll = True
        Me.UltraTabPageControl1.Controls.Add(Me.txtNote)
        Me.UltraTabPageControl1.Controls.Add(Me.lblNote)
        Me.UltraTabPageControl1.Controls.Add(Me.cboSubtask)
        Me.UltraTabPageControl1.Controls.Add(Me.cboTask)
        Me.UltraTabPageControl1.Controls.Add(Me.lblTask)
        Me.UltraTabPageControl1.Controls.Add(Me.lblSubtask)
        Me.UltraTabPageControl1.Controls.Add(Me.cboWork)
        Me.UltraTabPageControl1.Controls.Add(Me.lblProject)
        Me.UltraTabPageControl1.Controls.Add(Me.cboProject)
        Me.UltraTabPageControl1.Controls.Add(Me.btnAddProject)
        Me.UltraTabPageControl1.Controls.Add(Me.btnRefProject)
        Me.UltraTabPageControl1.Controls.Add(Me.lblWork)
        Me.UltraTabPageControl1.Controls.Add(Me.dtpExpDate)
        Me.UltraTabPageControl1.Controls.Add(Me.lblExpenseDate)
        Me.UltraTabPageControl1.Controls.Add(Me.btnAddWork)
        Me.UltraTabPageControl1.Controls.Add(Me.btnRefWork)
        Me.UltraTabPageControl1.Controls.Add(Me.lblEmployee)
        Me.UltraTabPageControl1.Controls.Add(Me.txtEmpName)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(988, 374)
        '
        'txtNote
        '
        Me.txtNote.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNote.Location = New System.Drawing.Point(103, 225)
        Me.txtNote.MaxLength = 100
        Me.txtNote.Multiline = True
        Me.txtNote.Name = "txtNote"
        Me.txtNote.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNote.Size = New System.Drawing.Size(356, 110)
        Me.txtNote.TabIndex = 4
        '
        'lblNote
        '
        Me.lblNote.AutoSize = True
        Me.lblNote.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNote.Location = New System.Drawing.Point(34, 228)
        Me.lblNote.Name = "lblNote"
        Me.lblNote.Size = New System.Drawing.Size(40, 16)
        Me.lblNote.TabIndex = 21
        Me.lblNote.Text = "Notes"
        '
        'cboSubtask
        '
        Me.cboSubtask.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSubtask.FormattingEnabled = True
        Me.cboSubtask.Location = New System.Drawing.Point(102, 193)
        Me.cboSubtask.Name = "cboSubtask"
        Me.cboSubtask.Size = New System.Drawing.Size(356, 24)
        Me.cboSubtask.TabIndex = 52
        '
        'cboTask
        '
        Me.cboTask.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTask.FormattingEnabled = True
        Me.cboTask.Location = New System.Drawing.Point(102, 163)
        Me.cboTask.Name = "cboTask"
        Me.cboTask.Size = New System.Drawing.Size(356, 24)
        Me.cboTask.TabIndex = 51
        '
        'lblTask
        '
        Me.lblTask.AutoSize = True
        Me.lblTask.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTask.Location = New System.Drawing.Point(33, 166)
        Me.lblTask.Name = "lblTask"
        Me.lblTask.Size = New System.Drawing.Size(35, 16)
        Me.lblTask.TabIndex = 53
        Me.lblTask.Text = "Task"
        '
        'lblSubtask
        '
        Me.lblSubtask.AutoSize = True
        Me.lblSubtask.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubtask.Location = New System.Drawing.Point(33, 196)
        Me.lblSubtask.Name = "lblSubtask"
        Me.lblSubtask.Size = New System.Drawing.Size(53, 16)
        Me.lblSubtask.TabIndex = 54
        Me.lblSubtask.Text = "Subtask"
        '
        'cboWork
        '
        Me.cboWork.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWork.FormattingEnabled = True
        Me.cboWork.Location = New System.Drawing.Point(102, 131)
        Me.cboWork.Name = "cboWork"
        Me.cboWork.Size = New System.Drawing.Size(290, 24)
        Me.cboWork.TabIndex = 3
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProject.Location = New System.Drawing.Point(33, 104)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(48, 16)
        Me.lblProject.TabIndex = 37
        Me.lblProject.Text = "Project"
        '
        'cboProject
        '
        Me.cboProject.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.Location = New System.Drawing.Point(102, 101)
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(290, 24)
        Me.cboProject.TabIndex = 2
        '
        'btnAddProject
        '
        Me.btnAddProject.BackColor = System.Drawing.Color.Transparent
        Me.btnAddProject.BackgroundImage = CType(resources.GetObject("btnAddProject.BackgroundImage"), System.Drawing.Image)
        Me.btnAddProject.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddProject.FlatAppearance.BorderSize = 0
        Me.btnAddProject.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnAddProject.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddProject.Location = New System.Drawing.Point(407, 104)
        Me.btnAddProject.Name = "btnAddProject"
        Me.btnAddProject.Size = New System.Drawing.Size(16, 16)
        Me.btnAddProject.TabIndex = 38
        Me.btnAddProject.TabStop = False
        Me.ttExpense.SetToolTip(Me.btnAddProject, "Go to Project Master")
        Me.btnAddProject.UseVisualStyleBackColor = False
        Me.btnAddProject.Visible = False
        '
        'btnRefProject
        '
        Me.btnRefProject.BackColor = System.Drawing.Color.Transparent
        Me.btnRefProject.BackgroundImage = CType(resources.GetObject("btnRefProject.BackgroundImage"), System.Drawing.Image)
        Me.btnRefProject.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefProject.FlatAppearance.BorderSize = 0
        Me.btnRefProject.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnRefProject.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefProject.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefProject.Location = New System.Drawing.Point(435, 104)
        Me.btnRefProject.Name = "btnRefProject"
        Me.btnRefProject.Size = New System.Drawing.Size(16, 16)
        Me.btnRefProject.TabIndex = 39
        Me.btnRefProject.TabStop = False
        Me.ttExpense.SetToolTip(Me.btnRefProject, "Refresh Project List")
        Me.btnRefProject.UseVisualStyleBackColor = False
        Me.btnRefProject.Visible = False
        '
        'lblWork
        '
        Me.lblWork.AutoSize = True
        Me.lblWork.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWork.Location = New System.Drawing.Point(33, 134)
        Me.lblWork.Name = "lblWork"
        Me.lblWork.Size = New System.Drawing.Size(38, 16)
        Me.lblWork.TabIndex = 41
        Me.lblWork.Text = "Work"
        '
        'dtpExpDate
        '
        Me.dtpExpDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpExpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpExpDate.Location = New System.Drawing.Point(102, 42)
        Me.dtpExpDate.Name = "dtpExpDate"
        Me.dtpExpDate.Size = New System.Drawing.Size(87, 23)
        Me.dtpExpDate.TabIndex = 1
        '
        'lblExpenseDate
        '
        Me.lblExpenseDate.AutoSize = True
        Me.lblExpenseDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpenseDate.Location = New System.Drawing.Point(34, 46)
        Me.lblExpenseDate.Name = "lblExpenseDate"
        Me.lblExpenseDate.Size = New System.Drawing.Size(34, 16)
        Me.lblExpenseDate.TabIndex = 19
        Me.lblExpenseDate.Text = "Date"
        '
        'btnAddWork
        '
        Me.btnAddWork.BackColor = System.Drawing.Color.Transparent
        Me.btnAddWork.BackgroundImage = CType(resources.GetObject("btnAddWork.BackgroundImage"), System.Drawing.Image)
        Me.btnAddWork.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddWork.FlatAppearance.BorderSize = 0
        Me.btnAddWork.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnAddWork.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddWork.Location = New System.Drawing.Point(407, 134)
        Me.btnAddWork.Name = "btnAddWork"
        Me.btnAddWork.Size = New System.Drawing.Size(16, 16)
        Me.btnAddWork.TabIndex = 42
        Me.btnAddWork.TabStop = False
        Me.ttExpense.SetToolTip(Me.btnAddWork, "Go to Work Master")
        Me.btnAddWork.UseVisualStyleBackColor = False
        Me.btnAddWork.Visible = False
        '
        'btnRefWork
        '
        Me.btnRefWork.BackColor = System.Drawing.Color.Transparent
        Me.btnRefWork.BackgroundImage = CType(resources.GetObject("btnRefWork.BackgroundImage"), System.Drawing.Image)
        Me.btnRefWork.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefWork.FlatAppearance.BorderSize = 0
        Me.btnRefWork.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnRefWork.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefWork.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefWork.Location = New System.Drawing.Point(435, 134)
        Me.btnRefWork.Name = "btnRefWork"
        Me.btnRefWork.Size = New System.Drawing.Size(16, 16)
        Me.btnRefWork.TabIndex = 43
        Me.btnRefWork.TabStop = False
        Me.ttExpense.SetToolTip(Me.btnRefWork, "Refresh Work List")
        Me.btnRefWork.UseVisualStyleBackColor = False
        Me.btnRefWork.Visible = False
        '
        'lblEmployee
        '
        Me.lblEmployee.AutoSize = True
        Me.lblEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployee.Location = New System.Drawing.Point(34, 75)
        Me.lblEmployee.Name = "lblEmployee"
        Me.lblEmployee.Size = New System.Drawing.Size(63, 16)
        Me.lblEmployee.TabIndex = 56
        Me.lblEmployee.Text = "Employee"
        Me.lblEmployee.Visible = False
        '
        'txtEmpName
        '
        Me.txtEmpName.Enabled = False
        Me.txtEmpName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmpName.Location = New System.Drawing.Point(102, 72)
        Me.txtEmpName.MaxLength = 100
        Me.txtEmpName.Name = "txtEmpName"
        Me.txtEmpName.Size = New System.Drawing.Size(356, 23)
        Me.txtEmpName.TabIndex = 58
        Me.txtEmpName.Visible = False
        '
        'utpcExpenseDetails
        '
        Me.utpcExpenseDetails.AutoScroll = True
        Me.utpcExpenseDetails.Controls.Add(Me.btnMnuExpenseDetails)
        Me.utpcExpenseDetails.Controls.Add(Me.lblTotalAmount)
        Me.utpcExpenseDetails.Controls.Add(Me.lblExpDetails)
        Me.utpcExpenseDetails.Controls.Add(Me.grdExpDetails)
        Me.utpcExpenseDetails.Location = New System.Drawing.Point(1, 24)
        Me.utpcExpenseDetails.Name = "utpcExpenseDetails"
        Me.utpcExpenseDetails.Size = New System.Drawing.Size(988, 374)
        '
        'btnMnuExpenseDetails
        '
        Me.btnMnuExpenseDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMnuExpenseDetails.BackgroundImage = My.Resources.Resources.more2022
        Me.btnMnuExpenseDetails.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMnuExpenseDetails.ContextMenuStrip = Me.cmsExpenseDetails
        Me.btnMnuExpenseDetails.FlatAppearance.BorderSize = 0
        Me.btnMnuExpenseDetails.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnMnuExpenseDetails.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMnuExpenseDetails.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMnuExpenseDetails.ForeColor = System.Drawing.Color.Black
        Me.btnMnuExpenseDetails.Location = New System.Drawing.Point(921, 43)
        Me.btnMnuExpenseDetails.Name = "btnMnuExpenseDetails"
        Me.btnMnuExpenseDetails.Size = New System.Drawing.Size(24, 24)
        Me.btnMnuExpenseDetails.TabIndex = 627
        Me.btnMnuExpenseDetails.UseVisualStyleBackColor = True
        '
        'cmsExpenseDetails
        '
        Me.cmsExpenseDetails.BackColor = System.Drawing.Color.White
        Me.cmsExpenseDetails.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiExpenseDetailsAdd, Me.tsmiExpenseDetailsEdit, Me.tsmiExpenseDetailsDelete})
        Me.cmsExpenseDetails.Name = "cmsProduct"
        Me.cmsExpenseDetails.Size = New System.Drawing.Size(111, 70)
        '
        'tsmiExpenseDetailsAdd
        '
        Me.tsmiExpenseDetailsAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiExpenseDetailsAdd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiExpenseDetailsAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiExpenseDetailsAdd.Name = "tsmiExpenseDetailsAdd"
        Me.tsmiExpenseDetailsAdd.Size = New System.Drawing.Size(110, 22)
        Me.tsmiExpenseDetailsAdd.Text = "Add"
        Me.tsmiExpenseDetailsAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiExpenseDetailsEdit
        '
        Me.tsmiExpenseDetailsEdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiExpenseDetailsEdit.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiExpenseDetailsEdit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiExpenseDetailsEdit.Name = "tsmiExpenseDetailsEdit"
        Me.tsmiExpenseDetailsEdit.Size = New System.Drawing.Size(110, 22)
        Me.tsmiExpenseDetailsEdit.Text = "Edit"
        Me.tsmiExpenseDetailsEdit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiExpenseDetailsDelete
        '
        Me.tsmiExpenseDetailsDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiExpenseDetailsDelete.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiExpenseDetailsDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiExpenseDetailsDelete.Name = "tsmiExpenseDetailsDelete"
        Me.tsmiExpenseDetailsDelete.Size = New System.Drawing.Size(110, 22)
        Me.tsmiExpenseDetailsDelete.Text = "Delete"
        Me.tsmiExpenseDetailsDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblTotalAmount
        '
        Me.lblTotalAmount.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblTotalAmount.BackColor = System.Drawing.Color.Transparent
        Me.lblTotalAmount.Location = New System.Drawing.Point(564, 343)
        Me.lblTotalAmount.Name = "lblTotalAmount"
        Me.lblTotalAmount.Size = New System.Drawing.Size(383, 13)
        Me.lblTotalAmount.TabIndex = 35
        Me.lblTotalAmount.Text = "Total Amount : 0"
        Me.lblTotalAmount.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        '
        'lblExpDetails
        '
        Me.lblExpDetails.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpDetails.Location = New System.Drawing.Point(33, 46)
        Me.lblExpDetails.Name = "lblExpDetails"
        Me.lblExpDetails.Size = New System.Drawing.Size(400, 19)
        Me.lblExpDetails.TabIndex = 45
        Me.lblExpDetails.Text = "Expenses *"
        '
        'grdExpDetails
        '
        Me.grdExpDetails.AllowUserToAddRows = False
        Me.grdExpDetails.AllowUserToDeleteRows = False
        Me.grdExpDetails.AllowUserToOrderColumns = True
        Me.grdExpDetails.AllowUserToResizeRows = False
        Me.grdExpDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdExpDetails.BackgroundColor = System.Drawing.Color.White
        Me.grdExpDetails.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 9.75!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdExpDetails.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdExpDetails.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdExpDetails.EnableHeadersVisualStyles = False
        Me.grdExpDetails.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdExpDetails.Location = New System.Drawing.Point(36, 68)
        Me.grdExpDetails.MultiSelect = False
        Me.grdExpDetails.Name = "grdExpDetails"
        Me.grdExpDetails.ReadOnly = True
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.grdExpDetails.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.grdExpDetails.RowHeadersVisible = False
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Black
        Me.grdExpDetails.RowsDefaultCellStyle = DataGridViewCellStyle13
        Me.grdExpDetails.RowTemplate.Height = 20
        Me.grdExpDetails.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdExpDetails.Size = New System.Drawing.Size(911, 269)
        Me.grdExpDetails.TabIndex = 44
        '
        'utpcLink
        '
        Me.utpcLink.Controls.Add(Me.btnMnuLink)
        Me.utpcLink.Controls.Add(Me.lblLink)
        Me.utpcLink.Controls.Add(Me.grdExpLink)
        Me.utpcLink.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpcLink.Name = "utpcLink"
        Me.utpcLink.Size = New System.Drawing.Size(988, 374)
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
        Me.btnMnuLink.Location = New System.Drawing.Point(922, 43)
        Me.btnMnuLink.Name = "btnMnuLink"
        Me.btnMnuLink.Size = New System.Drawing.Size(24, 24)
        Me.btnMnuLink.TabIndex = 637
        Me.btnMnuLink.UseVisualStyleBackColor = True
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
        Me.tsmiLinkDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiLinkDelete.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiLinkDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiLinkDelete.Name = "tsmiLinkDelete"
        Me.tsmiLinkDelete.Size = New System.Drawing.Size(110, 22)
        Me.tsmiLinkDelete.Text = "Delete"
        Me.tsmiLinkDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblLink
        '
        Me.lblLink.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblLink.Location = New System.Drawing.Point(33, 46)
        Me.lblLink.Name = "lblLink"
        Me.lblLink.Size = New System.Drawing.Size(397, 19)
        Me.lblLink.TabIndex = 47
        Me.lblLink.Text = "Link"
        '
        'grdExpLink
        '
        Me.grdExpLink.AllowUserToAddRows = False
        Me.grdExpLink.AllowUserToDeleteRows = False
        Me.grdExpLink.AllowUserToOrderColumns = True
        Me.grdExpLink.AllowUserToResizeRows = False
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        Me.grdExpLink.AlternatingRowsDefaultCellStyle = DataGridViewCellStyle2
        Me.grdExpLink.BackgroundColor = System.Drawing.Color.White
        Me.grdExpLink.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.75!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.White
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdExpLink.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.grdExpLink.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdExpLink.EnableHeadersVisualStyles = False
        Me.grdExpLink.GridColor = System.Drawing.Color.Gray
        Me.grdExpLink.Location = New System.Drawing.Point(36, 68)
        Me.grdExpLink.MultiSelect = False
        Me.grdExpLink.Name = "grdExpLink"
        Me.grdExpLink.ReadOnly = True
        Me.grdExpLink.RowHeadersVisible = False
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        Me.grdExpLink.RowsDefaultCellStyle = DataGridViewCellStyle4
        Me.grdExpLink.RowTemplate.Height = 18
        Me.grdExpLink.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdExpLink.Size = New System.Drawing.Size(906, 267)
        Me.grdExpLink.TabIndex = 46
        Me.grdExpLink.TabStop = False
        '
        'utpcAttachment
        '
        Me.utpcAttachment.AutoScroll = True
        Me.utpcAttachment.Controls.Add(Me.btnMnuAttachment)
        Me.utpcAttachment.Controls.Add(Me.lblExpAttchment)
        Me.utpcAttachment.Controls.Add(Me.grdExpAttchment)
        Me.utpcAttachment.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpcAttachment.Name = "utpcAttachment"
        Me.utpcAttachment.Size = New System.Drawing.Size(988, 374)
        '
        'btnMnuAttachment
        '
        Me.btnMnuAttachment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMnuAttachment.BackgroundImage = My.Resources.Resources.more2022
        Me.btnMnuAttachment.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMnuAttachment.ContextMenuStrip = Me.cmsAttachment
        Me.btnMnuAttachment.FlatAppearance.BorderSize = 0
        Me.btnMnuAttachment.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnMnuAttachment.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMnuAttachment.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMnuAttachment.ForeColor = System.Drawing.Color.Black
        Me.btnMnuAttachment.Location = New System.Drawing.Point(922, 43)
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
        Me.tsmiAttachmentDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiAttachmentDelete.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiAttachmentDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiAttachmentDelete.Name = "tsmiAttachmentDelete"
        Me.tsmiAttachmentDelete.Size = New System.Drawing.Size(110, 22)
        Me.tsmiAttachmentDelete.Text = "Delete"
        Me.tsmiAttachmentDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblExpAttchment
        '
        Me.lblExpAttchment.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblExpAttchment.Location = New System.Drawing.Point(33, 46)
        Me.lblExpAttchment.Name = "lblExpAttchment"
        Me.lblExpAttchment.Size = New System.Drawing.Size(397, 19)
        Me.lblExpAttchment.TabIndex = 53
        Me.lblExpAttchment.Text = "Attachment"
        '
        'grdExpAttchment
        '
        Me.grdExpAttchment.AllowUserToAddRows = False
        Me.grdExpAttchment.AllowUserToDeleteRows = False
        Me.grdExpAttchment.AllowUserToOrderColumns = True
        Me.grdExpAttchment.AllowUserToResizeRows = False
        Me.grdExpAttchment.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdExpAttchment.BackgroundColor = System.Drawing.Color.White
        Me.grdExpAttchment.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle14.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle14.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Tahoma", 9.75!)
        DataGridViewCellStyle14.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle14.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle14.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdExpAttchment.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.grdExpAttchment.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdExpAttchment.EnableHeadersVisualStyles = False
        Me.grdExpAttchment.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdExpAttchment.Location = New System.Drawing.Point(36, 68)
        Me.grdExpAttchment.MultiSelect = False
        Me.grdExpAttchment.Name = "grdExpAttchment"
        Me.grdExpAttchment.ReadOnly = True
        DataGridViewCellStyle15.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.grdExpAttchment.RowHeadersDefaultCellStyle = DataGridViewCellStyle15
        Me.grdExpAttchment.RowHeadersVisible = False
        DataGridViewCellStyle16.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle16.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle16.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle16.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle16.SelectionForeColor = System.Drawing.Color.Black
        Me.grdExpAttchment.RowsDefaultCellStyle = DataGridViewCellStyle16
        Me.grdExpAttchment.RowTemplate.Height = 20
        Me.grdExpAttchment.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdExpAttchment.Size = New System.Drawing.Size(912, 267)
        Me.grdExpAttchment.TabIndex = 52
        '
        'utpcFTP
        '
        Me.utpcFTP.AutoScroll = True
        Me.utpcFTP.Controls.Add(Me.btnMnuAttachmentS)
        Me.utpcFTP.Controls.Add(Me.lblFTP)
        Me.utpcFTP.Controls.Add(Me.grdFTP)
        Me.utpcFTP.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpcFTP.Name = "utpcFTP"
        Me.utpcFTP.Size = New System.Drawing.Size(988, 374)
        '
        'btnMnuAttachmentS
        '
        Me.btnMnuAttachmentS.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMnuAttachmentS.BackgroundImage = My.Resources.Resources.more2022
        Me.btnMnuAttachmentS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMnuAttachmentS.ContextMenuStrip = Me.cmsAttachmentS
        Me.btnMnuAttachmentS.FlatAppearance.BorderSize = 0
        Me.btnMnuAttachmentS.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnMnuAttachmentS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMnuAttachmentS.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMnuAttachmentS.ForeColor = System.Drawing.Color.Black
        Me.btnMnuAttachmentS.Location = New System.Drawing.Point(922, 43)
        Me.btnMnuAttachmentS.Name = "btnMnuAttachmentS"
        Me.btnMnuAttachmentS.Size = New System.Drawing.Size(24, 24)
        Me.btnMnuAttachmentS.TabIndex = 636
        Me.btnMnuAttachmentS.UseVisualStyleBackColor = True
        '
        'cmsAttachmentS
        '
        Me.cmsAttachmentS.BackColor = System.Drawing.Color.White
        Me.cmsAttachmentS.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiAttachmentSview, Me.tsmiAttachmentSadd, Me.tsmiAttachmentSdelete})
        Me.cmsAttachmentS.Name = "cmsProduct"
        Me.cmsAttachmentS.Size = New System.Drawing.Size(111, 70)
        '
        'tsmiAttachmentSview
        '
        Me.tsmiAttachmentSview.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiAttachmentSview.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiAttachmentSview.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiAttachmentSview.Name = "tsmiAttachmentSview"
        Me.tsmiAttachmentSview.Size = New System.Drawing.Size(110, 22)
        Me.tsmiAttachmentSview.Text = "View"
        Me.tsmiAttachmentSview.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiAttachmentSadd
        '
        Me.tsmiAttachmentSadd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiAttachmentSadd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiAttachmentSadd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiAttachmentSadd.Name = "tsmiAttachmentSadd"
        Me.tsmiAttachmentSadd.Size = New System.Drawing.Size(110, 22)
        Me.tsmiAttachmentSadd.Text = "Add"
        Me.tsmiAttachmentSadd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiAttachmentSdelete
        '
        Me.tsmiAttachmentSdelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiAttachmentSdelete.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiAttachmentSdelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiAttachmentSdelete.Name = "tsmiAttachmentSdelete"
        Me.tsmiAttachmentSdelete.Size = New System.Drawing.Size(110, 22)
        Me.tsmiAttachmentSdelete.Text = "Delete"
        Me.tsmiAttachmentSdelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblFTP
        '
        Me.lblFTP.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblFTP.Location = New System.Drawing.Point(33, 46)
        Me.lblFTP.Name = "lblFTP"
        Me.lblFTP.Size = New System.Drawing.Size(397, 19)
        Me.lblFTP.TabIndex = 635
        Me.lblFTP.Text = "Attachment (S)"
        '
        'grdFTP
        '
        Me.grdFTP.AllowUserToAddRows = False
        Me.grdFTP.AllowUserToDeleteRows = False
        Me.grdFTP.AllowUserToOrderColumns = True
        Me.grdFTP.AllowUserToResizeRows = False
        Me.grdFTP.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdFTP.BackgroundColor = System.Drawing.Color.White
        Me.grdFTP.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        DataGridViewCellStyle17.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle17.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle17.Font = New System.Drawing.Font("Tahoma", 9.75!)
        DataGridViewCellStyle17.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle17.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle17.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdFTP.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle17
        Me.grdFTP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdFTP.EnableHeadersVisualStyles = False
        Me.grdFTP.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdFTP.Location = New System.Drawing.Point(36, 68)
        Me.grdFTP.MultiSelect = False
        Me.grdFTP.Name = "grdFTP"
        Me.grdFTP.ReadOnly = True
        DataGridViewCellStyle18.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.grdFTP.RowHeadersDefaultCellStyle = DataGridViewCellStyle18
        Me.grdFTP.RowHeadersVisible = False
        DataGridViewCellStyle19.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle19.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle19.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle19.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle19.SelectionForeColor = System.Drawing.Color.Black
        Me.grdFTP.RowsDefaultCellStyle = DataGridViewCellStyle19
        Me.grdFTP.RowTemplate.Height = 20
        Me.grdFTP.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdFTP.Size = New System.Drawing.Size(912, 267)
        Me.grdFTP.TabIndex = 634
        '
        'btnDeleteLink
        '
        Me.btnDeleteLink.BackColor = System.Drawing.Color.Maroon
        Me.btnDeleteLink.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDeleteLink.FlatAppearance.BorderSize = 0
        Me.btnDeleteLink.ForeColor = System.Drawing.Color.White
        Me.btnDeleteLink.Location = New System.Drawing.Point(697, 334)
        Me.btnDeleteLink.Name = "btnDeleteLink"
        Me.btnDeleteLink.Size = New System.Drawing.Size(63, 23)
        Me.btnDeleteLink.TabIndex = 630
        Me.btnDeleteLink.Text = "Delete"
        Me.ttExpense.SetToolTip(Me.btnDeleteLink, "Delete Link")
        Me.btnDeleteLink.UseVisualStyleBackColor = False
        Me.btnDeleteLink.Visible = False
        '
        'btnViewLink
        '
        Me.btnViewLink.BackColor = System.Drawing.Color.Maroon
        Me.btnViewLink.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnViewLink.FlatAppearance.BorderSize = 0
        Me.btnViewLink.ForeColor = System.Drawing.Color.White
        Me.btnViewLink.Location = New System.Drawing.Point(567, 337)
        Me.btnViewLink.Name = "btnViewLink"
        Me.btnViewLink.Size = New System.Drawing.Size(63, 23)
        Me.btnViewLink.TabIndex = 624
        Me.btnViewLink.Text = "View"
        Me.ttExpense.SetToolTip(Me.btnViewLink, "View Link")
        Me.btnViewLink.UseVisualStyleBackColor = False
        Me.btnViewLink.Visible = False
        '
        'btnAddLink
        '
        Me.btnAddLink.BackColor = System.Drawing.Color.Maroon
        Me.btnAddLink.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddLink.FlatAppearance.BorderSize = 0
        Me.btnAddLink.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddLink.ForeColor = System.Drawing.Color.White
        Me.btnAddLink.Location = New System.Drawing.Point(631, 336)
        Me.btnAddLink.Name = "btnAddLink"
        Me.btnAddLink.Size = New System.Drawing.Size(63, 23)
        Me.btnAddLink.TabIndex = 629
        Me.btnAddLink.Text = "Add"
        Me.ttExpense.SetToolTip(Me.btnAddLink, "Add Link")
        Me.btnAddLink.UseVisualStyleBackColor = False
        Me.btnAddLink.Visible = False
        '
        'btnEditExpense
        '
        Me.btnEditExpense.BackColor = System.Drawing.Color.Maroon
        Me.btnEditExpense.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEditExpense.FlatAppearance.BorderSize = 0
        Me.btnEditExpense.ForeColor = System.Drawing.Color.White
        Me.btnEditExpense.Location = New System.Drawing.Point(631, 252)
        Me.btnEditExpense.Name = "btnEditExpense"
        Me.btnEditExpense.Size = New System.Drawing.Size(63, 23)
        Me.btnEditExpense.TabIndex = 629
        Me.btnEditExpense.Text = "Edit"
        Me.ttExpense.SetToolTip(Me.btnEditExpense, "Edit")
        Me.btnEditExpense.UseVisualStyleBackColor = False
        Me.btnEditExpense.Visible = False
        '
        'btnDeleteExpense
        '
        Me.btnDeleteExpense.BackColor = System.Drawing.Color.Maroon
        Me.btnDeleteExpense.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDeleteExpense.FlatAppearance.BorderSize = 0
        Me.btnDeleteExpense.ForeColor = System.Drawing.Color.White
        Me.btnDeleteExpense.Location = New System.Drawing.Point(697, 252)
        Me.btnDeleteExpense.Name = "btnDeleteExpense"
        Me.btnDeleteExpense.Size = New System.Drawing.Size(63, 23)
        Me.btnDeleteExpense.TabIndex = 628
        Me.btnDeleteExpense.Text = "Delete"
        Me.ttExpense.SetToolTip(Me.btnDeleteExpense, "Delete")
        Me.btnDeleteExpense.UseVisualStyleBackColor = False
        Me.btnDeleteExpense.Visible = False
        '
        'btnAddExpense
        '
        Me.btnAddExpense.BackColor = System.Drawing.Color.Maroon
        Me.btnAddExpense.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddExpense.FlatAppearance.BorderSize = 0
        Me.btnAddExpense.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddExpense.ForeColor = System.Drawing.Color.White
        Me.btnAddExpense.Location = New System.Drawing.Point(567, 252)
        Me.btnAddExpense.Name = "btnAddExpense"
        Me.btnAddExpense.Size = New System.Drawing.Size(63, 23)
        Me.btnAddExpense.TabIndex = 627
        Me.btnAddExpense.Text = "Add"
        Me.ttExpense.SetToolTip(Me.btnAddExpense, "Add")
        Me.btnAddExpense.UseVisualStyleBackColor = False
        Me.btnAddExpense.Visible = False
        '
        'btnDeleteAtt
        '
        Me.btnDeleteAtt.BackColor = System.Drawing.Color.Maroon
        Me.btnDeleteAtt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDeleteAtt.FlatAppearance.BorderSize = 0
        Me.btnDeleteAtt.ForeColor = System.Drawing.Color.White
        Me.btnDeleteAtt.Location = New System.Drawing.Point(697, 276)
        Me.btnDeleteAtt.Name = "btnDeleteAtt"
        Me.btnDeleteAtt.Size = New System.Drawing.Size(63, 23)
        Me.btnDeleteAtt.TabIndex = 633
        Me.btnDeleteAtt.Text = "Delete"
        Me.ttExpense.SetToolTip(Me.btnDeleteAtt, "Delete Attachment")
        Me.btnDeleteAtt.UseVisualStyleBackColor = False
        Me.btnDeleteAtt.Visible = False
        '
        'btnViewAtt
        '
        Me.btnViewAtt.BackColor = System.Drawing.Color.Maroon
        Me.btnViewAtt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnViewAtt.FlatAppearance.BorderSize = 0
        Me.btnViewAtt.ForeColor = System.Drawing.Color.White
        Me.btnViewAtt.Location = New System.Drawing.Point(564, 276)
        Me.btnViewAtt.Name = "btnViewAtt"
        Me.btnViewAtt.Size = New System.Drawing.Size(63, 23)
        Me.btnViewAtt.TabIndex = 631
        Me.btnViewAtt.Text = "View"
        Me.ttExpense.SetToolTip(Me.btnViewAtt, "View Attachment")
        Me.btnViewAtt.UseVisualStyleBackColor = False
        Me.btnViewAtt.Visible = False
        '
        'btnAddAtt
        '
        Me.btnAddAtt.BackColor = System.Drawing.Color.Maroon
        Me.btnAddAtt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddAtt.FlatAppearance.BorderSize = 0
        Me.btnAddAtt.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddAtt.ForeColor = System.Drawing.Color.White
        Me.btnAddAtt.Location = New System.Drawing.Point(628, 276)
        Me.btnAddAtt.Name = "btnAddAtt"
        Me.btnAddAtt.Size = New System.Drawing.Size(63, 23)
        Me.btnAddAtt.TabIndex = 632
        Me.btnAddAtt.Text = "Add"
        Me.ttExpense.SetToolTip(Me.btnAddAtt, "Add Attachment")
        Me.btnAddAtt.UseVisualStyleBackColor = False
        Me.btnAddAtt.Visible = False
        '
        'btnDeleteFTP
        '
        Me.btnDeleteFTP.BackColor = System.Drawing.Color.Maroon
        Me.btnDeleteFTP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDeleteFTP.FlatAppearance.BorderSize = 0
        Me.btnDeleteFTP.ForeColor = System.Drawing.Color.White
        Me.btnDeleteFTP.Location = New System.Drawing.Point(697, 305)
        Me.btnDeleteFTP.Name = "btnDeleteFTP"
        Me.btnDeleteFTP.Size = New System.Drawing.Size(63, 23)
        Me.btnDeleteFTP.TabIndex = 638
        Me.btnDeleteFTP.Text = "Delete"
        Me.ttExpense.SetToolTip(Me.btnDeleteFTP, "Delete Attachment (S)")
        Me.btnDeleteFTP.UseVisualStyleBackColor = False
        Me.btnDeleteFTP.Visible = False
        '
        'btnVieFTP
        '
        Me.btnVieFTP.BackColor = System.Drawing.Color.Maroon
        Me.btnVieFTP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnVieFTP.FlatAppearance.BorderSize = 0
        Me.btnVieFTP.ForeColor = System.Drawing.Color.White
        Me.btnVieFTP.Location = New System.Drawing.Point(567, 308)
        Me.btnVieFTP.Name = "btnVieFTP"
        Me.btnVieFTP.Size = New System.Drawing.Size(63, 23)
        Me.btnVieFTP.TabIndex = 636
        Me.btnVieFTP.Text = "View"
        Me.ttExpense.SetToolTip(Me.btnVieFTP, "View Attachment (S)")
        Me.btnVieFTP.UseVisualStyleBackColor = False
        Me.btnVieFTP.Visible = False
        '
        'btnAddFTP
        '
        Me.btnAddFTP.BackColor = System.Drawing.Color.Maroon
        Me.btnAddFTP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddFTP.FlatAppearance.BorderSize = 0
        Me.btnAddFTP.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddFTP.ForeColor = System.Drawing.Color.White
        Me.btnAddFTP.Location = New System.Drawing.Point(631, 307)
        Me.btnAddFTP.Name = "btnAddFTP"
        Me.btnAddFTP.Size = New System.Drawing.Size(63, 23)
        Me.btnAddFTP.TabIndex = 637
        Me.btnAddFTP.Text = "Add"
        Me.ttExpense.SetToolTip(Me.btnAddFTP, "Add Attachment (S)")
        Me.btnAddFTP.UseVisualStyleBackColor = False
        Me.btnAddFTP.Visible = False
        '
        'tsExpense
        '
        Me.tsExpense.BackColor = System.Drawing.Color.White
        Me.tsExpense.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsExpense.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsExpense.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsExpense.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsExpense.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.tssNew, Me.btnSave, Me.tssSave, Me.btnDelete, Me.tssDelete, Me.btnClose, Me.btnShowSearch, Me.tsptitle})
        Me.tsExpense.Location = New System.Drawing.Point(0, 0)
        Me.tsExpense.Name = "tsExpense"
        Me.tsExpense.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsExpense.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsExpense.Size = New System.Drawing.Size(1028, 52)
        Me.tsExpense.TabIndex = 14
        '
        'btnNew
        '
        Me.btnNew.Image = My.Resources.Resources.New2022
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnNew.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnNew.Size = New System.Drawing.Size(56, 40)
        Me.btnNew.Text = "New"
        Me.btnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tssNew
        '
        Me.tssNew.Name = "tssNew"
        Me.tssNew.Size = New System.Drawing.Size(6, 42)
        Me.tssNew.Visible = False
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save2022
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnSave.Size = New System.Drawing.Size(57, 40)
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tssSave
        '
        Me.tssSave.Name = "tssSave"
        Me.tssSave.Size = New System.Drawing.Size(6, 42)
        Me.tssSave.Visible = False
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Resources.Delete2022
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnDelete.Size = New System.Drawing.Size(67, 40)
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tssDelete
        '
        Me.tssDelete.Name = "tssDelete"
        Me.tssDelete.Size = New System.Drawing.Size(6, 42)
        Me.tssDelete.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 40)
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
        Me.btnShowSearch.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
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
        Me.tsptitle.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.tsptitle.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsptitle.Name = "tsptitle"
        Me.tsptitle.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tsptitle.Size = New System.Drawing.Size(102, 40)
        Me.tsptitle.Text = "My Expense"
        '
        'grdExpense
        '
        Me.grdExpense.AllowUserToAddRows = False
        Me.grdExpense.AllowUserToDeleteRows = False
        Me.grdExpense.AllowUserToOrderColumns = True
        Me.grdExpense.AllowUserToResizeRows = False
        Me.grdExpense.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdExpense.BackgroundColor = System.Drawing.Color.White
        Me.grdExpense.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdExpense.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdExpense.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdExpense.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.grdExpense.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdExpense.EnableHeadersVisualStyles = False
        Me.grdExpense.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdExpense.Location = New System.Drawing.Point(19, 82)
        Me.grdExpense.MultiSelect = False
        Me.grdExpense.Name = "grdExpense"
        Me.grdExpense.ReadOnly = True
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdExpense.RowHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.grdExpense.RowHeadersVisible = False
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        Me.grdExpense.RowsDefaultCellStyle = DataGridViewCellStyle7
        Me.grdExpense.RowTemplate.Height = 20
        Me.grdExpense.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdExpense.Size = New System.Drawing.Size(991, 220)
        Me.grdExpense.TabIndex = 16
        '
        'epExpense
        '
        Me.epExpense.ContainerControl = Me
        '
        'utcExpense
        '
        Appearance124.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance124.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance124.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance124.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance124.BorderColor = System.Drawing.Color.White
        Appearance124.ForeColor = System.Drawing.Color.White
        Me.utcExpense.ActiveTabAppearance = Appearance124
        Me.utcExpense.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance125.BackColor = System.Drawing.Color.White
        Appearance125.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance125.FontData.BoldAsString = "False"
        Appearance125.FontData.SizeInPoints = 10.0!
        Appearance125.ForeColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.utcExpense.Appearance = Appearance125
        Appearance126.BackColor = System.Drawing.Color.White
        Me.utcExpense.ClientAreaAppearance = Appearance126
        Me.utcExpense.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcExpense.Controls.Add(Me.utpcExpenseDetails)
        Me.utcExpense.Controls.Add(Me.utpcLink)
        Me.utcExpense.Controls.Add(Me.utpcAttachment)
        Me.utcExpense.Controls.Add(Me.utpcFTP)
        Me.utcExpense.Controls.Add(Me.UltraTabPageControl1)
        Me.utcExpense.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Appearance127.ForeColor = System.Drawing.Color.Black
        Me.utcExpense.HotTrackAppearance = Appearance127
        Me.utcExpense.Location = New System.Drawing.Point(20, 323)
        Me.utcExpense.Name = "utcExpense"
        Appearance128.FontData.BoldAsString = "False"
        Appearance128.ForeColor = System.Drawing.Color.Black
        Me.utcExpense.SelectedTabAppearance = Appearance128
        Me.utcExpense.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcExpense.Size = New System.Drawing.Size(990, 399)
        Me.utcExpense.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance129.BackColor = System.Drawing.Color.White
        Me.utcExpense.TabHeaderAreaAppearance = Appearance129
        Me.utcExpense.TabIndex = 50
        Me.utcExpense.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Me.utcExpense.TabPadding = New System.Drawing.Size(10, 2)
        UltraTab1.FixedWidth = 150
        UltraTab1.Key = "General"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "General"
        UltraTab2.FixedWidth = 150
        UltraTab2.Key = "Expense"
        UltraTab2.TabPage = Me.utpcExpenseDetails
        UltraTab2.Text = "Expense Details"
        UltraTab3.FixedWidth = 100
        UltraTab3.Key = "Link"
        UltraTab3.TabPage = Me.utpcLink
        UltraTab3.Text = "Link"
        UltraTab4.FixedWidth = 150
        UltraTab4.Key = "Attachment"
        UltraTab4.TabPage = Me.utpcAttachment
        UltraTab4.Text = "Attachment"
        UltraTab5.FixedWidth = 150
        UltraTab5.Key = "FTP"
        UltraTab5.TabPage = Me.utpcFTP
        UltraTab5.Text = "Attachment (S)"
        Me.utcExpense.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        Me.utcExpense.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(988, 374)
        '
        'grpsearch
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.FontData.SizeInPoints = 12.0!
        Me.grpsearch.Appearance = Appearance1
        Appearance24.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance24.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance24.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grpsearch.ContentAreaAppearance = Appearance24
        Me.grpsearch.Controls.Add(Me.uegbpSubmitTimesheet)
        Me.grpsearch.ExpandedSize = New System.Drawing.Size(384, 217)
        Me.grpsearch.ExpansionIndicator = CType(3, Infragistics.Win.Misc.GroupBoxExpansionIndicator)
        Me.grpsearch.ExpansionIndicatorCollapsed = My.Resources.Resources.Search_w_2022
        Me.grpsearch.ExpansionIndicatorExpanded = My.Resources.Resources.Search_w_2022
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance26.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance26.ForeColor = System.Drawing.Color.Black
        Me.grpsearch.HeaderAppearance = Appearance26
        Me.grpsearch.HeaderBorderStyle = CType(15, Infragistics.Win.UIElementBorderStyle)
        Me.grpsearch.HeaderClickAction = CType(2, Infragistics.Win.Misc.GroupBoxHeaderClickAction)
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance2.FontData.BoldAsString = "False"
        Appearance2.ForeColor = System.Drawing.Color.White
        Me.grpsearch.HeaderCollapsedAppearance = Appearance2
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.ForeColor = System.Drawing.Color.White
        Me.grpsearch.HeaderExpandedAppearance = Appearance3
        Appearance23.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.grpsearch.HeaderHotTrackingAppearance = Appearance23
        Me.grpsearch.Location = New System.Drawing.Point(352, 12)
        Me.grpsearch.Name = "grpsearch"
        Me.grpsearch.Size = New System.Drawing.Size(384, 217)
        Me.grpsearch.TabIndex = 57
        Me.grpsearch.Text = "Search"
        Me.grpsearch.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.grpsearch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.grpsearch.ViewStyle = CType(3, Infragistics.Win.Misc.GroupBoxViewStyle)
        Me.grpsearch.Visible = False
        '
        'uegbpSubmitTimesheet
        '
        Me.uegbpSubmitTimesheet.Controls.Add(Me.btnSearchClose)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.dtpSToDate)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.lblToDate)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.lblStatus)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.cboStatus)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.lblSEmployee)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.cboSEmployee)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.btnShowAll)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.btnSearch)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.dtpSExpFromDate)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.lblSFromDate)
        Me.uegbpSubmitTimesheet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uegbpSubmitTimesheet.Location = New System.Drawing.Point(3, 26)
        Me.uegbpSubmitTimesheet.Name = "uegbpSubmitTimesheet"
        Me.uegbpSubmitTimesheet.Size = New System.Drawing.Size(378, 188)
        Me.uegbpSubmitTimesheet.TabIndex = 0
        '
        'btnSearchClose
        '
        Me.btnSearchClose.BackColor = System.Drawing.Color.White
        Me.btnSearchClose.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnSearchClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnSearchClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchClose.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.btnSearchClose.ForeColor = System.Drawing.Color.Black
        Me.btnSearchClose.Location = New System.Drawing.Point(21, 134)
        Me.btnSearchClose.Name = "btnSearchClose"
        Me.btnSearchClose.Size = New System.Drawing.Size(75, 26)
        Me.btnSearchClose.TabIndex = 69
        Me.btnSearchClose.Text = "Close"
        Me.btnSearchClose.UseVisualStyleBackColor = False
        '
        'dtpSToDate
        '
        Me.dtpSToDate.Checked = False
        Me.dtpSToDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpSToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpSToDate.Location = New System.Drawing.Point(236, 26)
        Me.dtpSToDate.Name = "dtpSToDate"
        Me.dtpSToDate.ShowCheckBox = True
        Me.dtpSToDate.Size = New System.Drawing.Size(118, 23)
        Me.dtpSToDate.TabIndex = 62
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.BackColor = System.Drawing.Color.Transparent
        Me.lblToDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToDate.Location = New System.Drawing.Point(215, 30)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(23, 16)
        Me.lblToDate.TabIndex = 63
        Me.lblToDate.Text = "To"
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(18, 59)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(44, 16)
        Me.lblStatus.TabIndex = 61
        Me.lblStatus.Text = "Status"
        '
        'cboStatus
        '
        Me.cboStatus.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.Location = New System.Drawing.Point(95, 56)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(259, 24)
        Me.cboStatus.TabIndex = 60
        '
        'lblSEmployee
        '
        Me.lblSEmployee.AutoSize = True
        Me.lblSEmployee.BackColor = System.Drawing.Color.Transparent
        Me.lblSEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSEmployee.Location = New System.Drawing.Point(18, 89)
        Me.lblSEmployee.Name = "lblSEmployee"
        Me.lblSEmployee.Size = New System.Drawing.Size(63, 16)
        Me.lblSEmployee.TabIndex = 59
        Me.lblSEmployee.Text = "Employee"
        '
        'cboSEmployee
        '
        Me.cboSEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSEmployee.FormattingEnabled = True
        Me.cboSEmployee.Location = New System.Drawing.Point(95, 86)
        Me.cboSEmployee.Name = "cboSEmployee"
        Me.cboSEmployee.Size = New System.Drawing.Size(259, 24)
        Me.cboSEmployee.TabIndex = 58
        '
        'btnShowAll
        '
        Me.btnShowAll.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnShowAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnShowAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowAll.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowAll.Location = New System.Drawing.Point(198, 134)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(75, 26)
        Me.btnShowAll.TabIndex = 5
        Me.btnShowAll.Text = "Show All "
        Me.btnShowAll.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnSearch.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnSearch.FlatAppearance.BorderSize = 0
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.ForeColor = System.Drawing.Color.White
        Me.btnSearch.Location = New System.Drawing.Point(279, 134)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 26)
        Me.btnSearch.TabIndex = 4
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'dtpSExpFromDate
        '
        Me.dtpSExpFromDate.Checked = False
        Me.dtpSExpFromDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpSExpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpSExpFromDate.Location = New System.Drawing.Point(95, 26)
        Me.dtpSExpFromDate.Name = "dtpSExpFromDate"
        Me.dtpSExpFromDate.ShowCheckBox = True
        Me.dtpSExpFromDate.Size = New System.Drawing.Size(114, 23)
        Me.dtpSExpFromDate.TabIndex = 30
        '
        'lblSFromDate
        '
        Me.lblSFromDate.AutoSize = True
        Me.lblSFromDate.BackColor = System.Drawing.Color.Transparent
        Me.lblSFromDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSFromDate.Location = New System.Drawing.Point(18, 30)
        Me.lblSFromDate.Name = "lblSFromDate"
        Me.lblSFromDate.Size = New System.Drawing.Size(68, 16)
        Me.lblSFromDate.TabIndex = 32
        Me.lblSFromDate.Text = "From Date"
        '
        'ugbDetails
        '
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance4
        Me.ugbDetails.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.ugbDetails.Controls.Add(Me.lblExpDet)
        Me.ugbDetails.Controls.Add(Me.lblOrgange)
        Me.ugbDetails.Controls.Add(Me.lblExse)
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Controls.Add(Me.lblExp)
        Me.ugbDetails.Controls.Add(Me.btnPrev)
        Me.ugbDetails.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbDetails.HeaderAppearance = Appearance25
        Me.ugbDetails.HeaderBorderStyle = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.ugbDetails.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.ugbDetails.Location = New System.Drawing.Point(0, 688)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(1028, 58)
        Me.ugbDetails.TabIndex = 670
        Me.ugbDetails.Visible = False
        '
        'lblExpDet
        '
        Me.lblExpDet.AutoSize = True
        Me.lblExpDet.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpDet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblExpDet.Location = New System.Drawing.Point(161, 11)
        Me.lblExpDet.Name = "lblExpDet"
        Me.lblExpDet.Size = New System.Drawing.Size(107, 32)
        Me.lblExpDet.TabIndex = 668
        Me.lblExpDet.Text = "Details"
        '
        'lblOrgange
        '
        Me.lblOrgange.AutoSize = True
        Me.lblOrgange.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrgange.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblOrgange.Location = New System.Drawing.Point(265, 11)
        Me.lblOrgange.Name = "lblOrgange"
        Me.lblOrgange.Size = New System.Drawing.Size(0, 32)
        Me.lblOrgange.TabIndex = 667
        '
        'lblExse
        '
        Me.lblExse.AutoSize = True
        Me.lblExse.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExse.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblExse.Location = New System.Drawing.Point(811, 25)
        Me.lblExse.Name = "lblExse"
        Me.lblExse.Size = New System.Drawing.Size(0, 18)
        Me.lblExse.TabIndex = 663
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
        'lblExp
        '
        Me.lblExp.AutoSize = True
        Me.lblExp.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExp.ForeColor = System.Drawing.Color.White
        Me.lblExp.Location = New System.Drawing.Point(39, 11)
        Me.lblExp.Name = "lblExp"
        Me.lblExp.Size = New System.Drawing.Size(128, 32)
        Me.lblExp.TabIndex = 664
        Me.lblExp.Text = "Expense"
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
        'lblExpenseDetails
        '
        Me.lblExpenseDetails.AutoSize = True
        Me.lblExpenseDetails.BackColor = System.Drawing.Color.Transparent
        Me.lblExpenseDetails.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpenseDetails.Location = New System.Drawing.Point(19, 61)
        Me.lblExpenseDetails.Name = "lblExpenseDetails"
        Me.lblExpenseDetails.Size = New System.Drawing.Size(109, 16)
        Me.lblExpenseDetails.TabIndex = 66483
        Me.lblExpenseDetails.Text = "Expense Details"
        '
        'frmExpense
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me.grpsearch)
        Me.Controls.Add(Me.grdExpense)
        Me.Controls.Add(Me.utcExpense)
        Me.Controls.Add(Me.lblExpenseDetails)
        Me.Controls.Add(Me.btnViewLink)
        Me.Controls.Add(Me.btnDeleteFTP)
        Me.Controls.Add(Me.btnDeleteLink)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me.btnAddLink)
        Me.Controls.Add(Me.btnAddFTP)
        Me.Controls.Add(Me.btnVieFTP)
        Me.Controls.Add(Me.btnEditExpense)
        Me.Controls.Add(Me.btnAddExpense)
        Me.Controls.Add(Me.btnDeleteExpense)
        Me.Controls.Add(Me.tsExpense)
        Me.Controls.Add(Me.btnDeleteAtt)
        Me.Controls.Add(Me.btnViewAtt)
        Me.Controls.Add(Me.btnAddAtt)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmExpense"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Expense"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        Me.utpcExpenseDetails.ResumeLayout(False)
        Me.cmsExpenseDetails.ResumeLayout(False)
        CType(Me.grdExpDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utpcLink.ResumeLayout(False)
        Me.cmsLink.ResumeLayout(False)
        CType(Me.grdExpLink, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utpcAttachment.ResumeLayout(False)
        Me.cmsAttachment.ResumeLayout(False)
        CType(Me.grdExpAttchment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utpcFTP.ResumeLayout(False)
        Me.cmsAttachmentS.ResumeLayout(False)
        CType(Me.grdFTP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsExpense.ResumeLayout(False)
        Me.tsExpense.PerformLayout()
        CType(Me.grdExpense, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.epExpense, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.utcExpense, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcExpense.ResumeLayout(False)
        CType(Me.grpsearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpsearch.ResumeLayout(False)
        Me.uegbpSubmitTimesheet.ResumeLayout(False)
        Me.uegbpSubmitTimesheet.PerformLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
