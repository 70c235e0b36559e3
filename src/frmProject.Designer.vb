Partial Class frmProject
    Inherits System.Windows.Forms.Form    

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim dataGridViewCellStyle22 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle23 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle24 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle25 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle26 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim dataGridViewCellStyle27 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim appearance86 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance42 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance90 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmProject))
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.chkIsActive = New System.Windows.Forms.CheckBox
        Me.txtActualCost = New System.Windows.Forms.TextBox
        Me.lblActualCost = New System.Windows.Forms.Label
        Me.txtActualHours = New System.Windows.Forms.TextBox
        Me.lblActualHours = New System.Windows.Forms.Label
        Me.txtEstimatedCost = New System.Windows.Forms.TextBox
        Me.lblEstimatedCost = New System.Windows.Forms.Label
        Me.txtEstimatedHours = New System.Windows.Forms.TextBox
        Me.lblEstimatedHours = New System.Windows.Forms.Label
        Me.lblName = New System.Windows.Forms.Label
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.lblDescription = New System.Windows.Forms.Label
        Me.lblNotes = New System.Windows.Forms.Label
        Me.txtProjectName = New System.Windows.Forms.TextBox
        Me.dtpEndDate = New System.Windows.Forms.DateTimePicker
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.dtpStartDate = New System.Windows.Forms.DateTimePicker
        Me.lblProjManager = New System.Windows.Forms.Label
        Me.lblEndDate = New System.Windows.Forms.Label
        Me.cboproManager = New System.Windows.Forms.ComboBox
        Me.lblStartDate = New System.Windows.Forms.Label
        Me.btnEmployee = New System.Windows.Forms.Button
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.btnMnuEmployeeDetails = New System.Windows.Forms.Button
        Me.cmsEmployeeDetails = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiEDadd = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiEDdelete = New System.Windows.Forms.ToolStripMenuItem
        Me.lblempDetails = New System.Windows.Forms.Label
        Me.grdProEmployee = New System.Windows.Forms.DataGridView
        Me.btnEmpDelete = New System.Windows.Forms.Button
        Me.btnAdd = New System.Windows.Forms.Button
        Me.grdProject = New System.Windows.Forms.DataGridView
        Me.TlStrip = New System.Windows.Forms.ToolStrip
        Me.btnNew = New System.Windows.Forms.ToolStripButton
        Me.tssNew = New System.Windows.Forms.ToolStripSeparator
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.btnDelete = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel
        Me.btnShowSearch = New System.Windows.Forms.ToolStripButton
        Me.epProject = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.grpsearch = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.btnSearchClose = New System.Windows.Forms.Button
        Me.btnShowAll = New System.Windows.Forms.Button
        Me.btnSearch = New System.Windows.Forms.Button
        Me.CboProManager_Search = New System.Windows.Forms.ComboBox
        Me.txtTName_Search = New System.Windows.Forms.TextBox
        Me.lblProManager = New System.Windows.Forms.Label
        Me.lblTName = New System.Windows.Forms.Label
        Me.ttProject = New System.Windows.Forms.ToolTip(Me.components)
        Me.utcProject = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblOrgange = New System.Windows.Forms.Label
        Me.lblProDet = New System.Windows.Forms.Label
        Me.lblProj = New System.Windows.Forms.Label
        Me.btnNext = New System.Windows.Forms.Button
        Me.lblPro = New System.Windows.Forms.Label
        Me.btnPrev = New System.Windows.Forms.Button
        Me.lblProjectList = New System.Windows.Forms.Label
        Me.UltraTabPageControl1.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.cmsEmployeeDetails.SuspendLayout()
        CType(Me.grdProEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdProject, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlStrip.SuspendLayout()
        CType(Me.epProject, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpsearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpsearch.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel1.SuspendLayout()
        CType(Me.utcProject, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcProject.SuspendLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.AutoScroll = True
        Me.UltraTabPageControl1.Controls.Add(Me.chkIsActive)
        Me.UltraTabPageControl1.Controls.Add(Me.txtActualCost)
        Me.UltraTabPageControl1.Controls.Add(Me.lblActualCost)
        Me.UltraTabPageControl1.Controls.Add(Me.txtActualHours)
        Me.UltraTabPageControl1.Controls.Add(Me.lblActualHours)
        Me.UltraTabPageControl1.Controls.Add(Me.txtEstimatedCost)
        Me.UltraTabPageControl1.Controls.Add(Me.lblEstimatedCost)
        Me.UltraTabPageControl1.Controls.Add(Me.txtEstimatedHours)
        Me.UltraTabPageControl1.Controls.Add(Me.lblEstimatedHours)
        Me.UltraTabPageControl1.Controls.Add(Me.lblName)
        Me.UltraTabPageControl1.Controls.Add(Me.txtNotes)
        Me.UltraTabPageControl1.Controls.Add(Me.lblDescription)
        Me.UltraTabPageControl1.Controls.Add(Me.lblNotes)
        Me.UltraTabPageControl1.Controls.Add(Me.txtProjectName)
        Me.UltraTabPageControl1.Controls.Add(Me.dtpEndDate)
        Me.UltraTabPageControl1.Controls.Add(Me.txtDescription)
        Me.UltraTabPageControl1.Controls.Add(Me.dtpStartDate)
        Me.UltraTabPageControl1.Controls.Add(Me.lblProjManager)
        Me.UltraTabPageControl1.Controls.Add(Me.lblEndDate)
        Me.UltraTabPageControl1.Controls.Add(Me.cboproManager)
        Me.UltraTabPageControl1.Controls.Add(Me.lblStartDate)
        Me.UltraTabPageControl1.Controls.Add(Me.btnEmployee)
        Me.UltraTabPageControl1.Controls.Add(Me.btnRefresh)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(978, 360)
        '
        'chkIsActive
        '
        Me.chkIsActive.BackColor = System.Drawing.Color.Transparent
        Me.chkIsActive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIsActive.Checked = True
        Me.chkIsActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIsActive.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIsActive.ForeColor = System.Drawing.Color.Black
        Me.chkIsActive.Location = New System.Drawing.Point(488, 92)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Size = New System.Drawing.Size(145, 25)
        Me.chkIsActive.TabIndex = 670
        Me.chkIsActive.Text = "Is Active"
        Me.chkIsActive.UseVisualStyleBackColor = False
        '
        'txtActualCost
        '
        Me.txtActualCost.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualCost.Location = New System.Drawing.Point(819, 53)
        Me.txtActualCost.MaxLength = 100
        Me.txtActualCost.Name = "txtActualCost"
        Me.txtActualCost.ReadOnly = True
        Me.txtActualCost.Size = New System.Drawing.Size(98, 23)
        Me.txtActualCost.TabIndex = 36
        Me.txtActualCost.Text = "0"
        '
        'lblActualCost
        '
        Me.lblActualCost.AutoSize = True
        Me.lblActualCost.BackColor = System.Drawing.Color.Transparent
        Me.lblActualCost.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActualCost.ForeColor = System.Drawing.Color.Black
        Me.lblActualCost.Location = New System.Drawing.Point(733, 56)
        Me.lblActualCost.Name = "lblActualCost"
        Me.lblActualCost.Size = New System.Drawing.Size(72, 16)
        Me.lblActualCost.TabIndex = 35
        Me.lblActualCost.Text = "Actual Cost"
        '
        'txtActualHours
        '
        Me.txtActualHours.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtActualHours.Location = New System.Drawing.Point(819, 26)
        Me.txtActualHours.MaxLength = 100
        Me.txtActualHours.Name = "txtActualHours"
        Me.txtActualHours.ReadOnly = True
        Me.txtActualHours.Size = New System.Drawing.Size(98, 23)
        Me.txtActualHours.TabIndex = 34
        Me.txtActualHours.Text = "0"
        '
        'lblActualHours
        '
        Me.lblActualHours.AutoSize = True
        Me.lblActualHours.BackColor = System.Drawing.Color.Transparent
        Me.lblActualHours.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblActualHours.ForeColor = System.Drawing.Color.Black
        Me.lblActualHours.Location = New System.Drawing.Point(733, 29)
        Me.lblActualHours.Name = "lblActualHours"
        Me.lblActualHours.Size = New System.Drawing.Size(80, 16)
        Me.lblActualHours.TabIndex = 33
        Me.lblActualHours.Text = "Actual Hours"
        '
        'txtEstimatedCost
        '
        Me.txtEstimatedCost.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEstimatedCost.Location = New System.Drawing.Point(619, 53)
        Me.txtEstimatedCost.MaxLength = 100
        Me.txtEstimatedCost.Name = "txtEstimatedCost"
        Me.txtEstimatedCost.Size = New System.Drawing.Size(98, 23)
        Me.txtEstimatedCost.TabIndex = 32
        Me.txtEstimatedCost.Text = "0"
        '
        'lblEstimatedCost
        '
        Me.lblEstimatedCost.AutoSize = True
        Me.lblEstimatedCost.BackColor = System.Drawing.Color.Transparent
        Me.lblEstimatedCost.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstimatedCost.ForeColor = System.Drawing.Color.Black
        Me.lblEstimatedCost.Location = New System.Drawing.Point(488, 56)
        Me.lblEstimatedCost.Name = "lblEstimatedCost"
        Me.lblEstimatedCost.Size = New System.Drawing.Size(93, 16)
        Me.lblEstimatedCost.TabIndex = 31
        Me.lblEstimatedCost.Text = "Estimated Cost"
        '
        'txtEstimatedHours
        '
        Me.txtEstimatedHours.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEstimatedHours.Location = New System.Drawing.Point(619, 26)
        Me.txtEstimatedHours.MaxLength = 100
        Me.txtEstimatedHours.Name = "txtEstimatedHours"
        Me.txtEstimatedHours.Size = New System.Drawing.Size(98, 23)
        Me.txtEstimatedHours.TabIndex = 30
        Me.txtEstimatedHours.Text = "0"
        '
        'lblEstimatedHours
        '
        Me.lblEstimatedHours.AutoSize = True
        Me.lblEstimatedHours.BackColor = System.Drawing.Color.Transparent
        Me.lblEstimatedHours.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEstimatedHours.ForeColor = System.Drawing.Color.Black
        Me.lblEstimatedHours.Location = New System.Drawing.Point(488, 29)
        Me.lblEstimatedHours.Name = "lblEstimatedHours"
        Me.lblEstimatedHours.Size = New System.Drawing.Size(101, 16)
        Me.lblEstimatedHours.TabIndex = 29
        Me.lblEstimatedHours.Text = "Estimated Hours"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.ForeColor = System.Drawing.Color.Black
        Me.lblName.Location = New System.Drawing.Point(24, 33)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(97, 16)
        Me.lblName.TabIndex = 13
        Me.lblName.Text = "Project Name *"
        '
        'txtNotes
        '
        Me.txtNotes.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotes.Location = New System.Drawing.Point(154, 239)
        Me.txtNotes.MaxLength = 255
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(301, 97)
        Me.txtNotes.TabIndex = 6
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.BackColor = System.Drawing.Color.Transparent
        Me.lblDescription.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.ForeColor = System.Drawing.Color.Black
        Me.lblDescription.Location = New System.Drawing.Point(24, 140)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(71, 16)
        Me.lblDescription.TabIndex = 14
        Me.lblDescription.Text = "Description"
        '
        'lblNotes
        '
        Me.lblNotes.AutoSize = True
        Me.lblNotes.BackColor = System.Drawing.Color.Transparent
        Me.lblNotes.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotes.ForeColor = System.Drawing.Color.Black
        Me.lblNotes.Location = New System.Drawing.Point(23, 250)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(40, 16)
        Me.lblNotes.TabIndex = 28
        Me.lblNotes.Text = "Notes"
        '
        'txtProjectName
        '
        Me.txtProjectName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProjectName.Location = New System.Drawing.Point(155, 30)
        Me.txtProjectName.MaxLength = 100
        Me.txtProjectName.Name = "txtProjectName"
        Me.txtProjectName.Size = New System.Drawing.Size(301, 23)
        Me.txtProjectName.TabIndex = 1
        '
        'dtpEndDate
        '
        Me.dtpEndDate.Checked = False
        Me.dtpEndDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEndDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEndDate.Location = New System.Drawing.Point(321, 97)
        Me.dtpEndDate.Name = "dtpEndDate"
        Me.dtpEndDate.ShowCheckBox = True
        Me.dtpEndDate.Size = New System.Drawing.Size(131, 23)
        Me.dtpEndDate.TabIndex = 5
        '
        'txtDescription
        '
        Me.txtDescription.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.Location = New System.Drawing.Point(155, 131)
        Me.txtDescription.MaxLength = 255
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(301, 98)
        Me.txtDescription.TabIndex = 3
        '
        'dtpStartDate
        '
        Me.dtpStartDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpStartDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpStartDate.Location = New System.Drawing.Point(156, 97)
        Me.dtpStartDate.Name = "dtpStartDate"
        Me.dtpStartDate.Size = New System.Drawing.Size(120, 23)
        Me.dtpStartDate.TabIndex = 4
        '
        'lblProjManager
        '
        Me.lblProjManager.AutoSize = True
        Me.lblProjManager.BackColor = System.Drawing.Color.Transparent
        Me.lblProjManager.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjManager.ForeColor = System.Drawing.Color.Black
        Me.lblProjManager.Location = New System.Drawing.Point(24, 67)
        Me.lblProjManager.Name = "lblProjManager"
        Me.lblProjManager.Size = New System.Drawing.Size(114, 16)
        Me.lblProjManager.TabIndex = 17
        Me.lblProjManager.Text = "Project Manager *"
        '
        'lblEndDate
        '
        Me.lblEndDate.AutoSize = True
        Me.lblEndDate.BackColor = System.Drawing.Color.Transparent
        Me.lblEndDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEndDate.ForeColor = System.Drawing.Color.Black
        Me.lblEndDate.Location = New System.Drawing.Point(293, 101)
        Me.lblEndDate.Name = "lblEndDate"
        Me.lblEndDate.Size = New System.Drawing.Size(23, 16)
        Me.lblEndDate.TabIndex = 25
        Me.lblEndDate.Text = "To"
        '
        'cboproManager
        '
        Me.cboproManager.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboproManager.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboproManager.FormattingEnabled = True
        Me.cboproManager.Location = New System.Drawing.Point(155, 63)
        Me.cboproManager.Name = "cboproManager"
        Me.cboproManager.Size = New System.Drawing.Size(240, 24)
        Me.cboproManager.TabIndex = 2
        '
        'lblStartDate
        '
        Me.lblStartDate.AutoSize = True
        Me.lblStartDate.BackColor = System.Drawing.Color.Transparent
        Me.lblStartDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStartDate.ForeColor = System.Drawing.Color.Black
        Me.lblStartDate.Location = New System.Drawing.Point(24, 101)
        Me.lblStartDate.Name = "lblStartDate"
        Me.lblStartDate.Size = New System.Drawing.Size(66, 16)
        Me.lblStartDate.TabIndex = 24
        Me.lblStartDate.Text = "Start Date"
        '
        'btnEmployee
        '
        Me.btnEmployee.BackgroundImage = My.Resources.Resources.bAdd2022
        Me.btnEmployee.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEmployee.FlatAppearance.BorderSize = 0
        Me.btnEmployee.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEmployee.ForeColor = System.Drawing.Color.Black
        Me.btnEmployee.Location = New System.Drawing.Point(408, 67)
        Me.btnEmployee.Name = "btnEmployee"
        Me.btnEmployee.Size = New System.Drawing.Size(16, 16)
        Me.btnEmployee.TabIndex = 22
        Me.ttProject.SetToolTip(Me.btnEmployee, "Go to Employee Master")
        Me.btnEmployee.UseVisualStyleBackColor = True
        '
        'btnRefresh
        '
        Me.btnRefresh.BackgroundImage = My.Resources.Resources.bRefresh2022
        Me.btnRefresh.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefresh.FlatAppearance.BorderSize = 0
        Me.btnRefresh.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefresh.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.ForeColor = System.Drawing.Color.Black
        Me.btnRefresh.Location = New System.Drawing.Point(436, 67)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(16, 16)
        Me.btnRefresh.TabIndex = 23
        Me.ttProject.SetToolTip(Me.btnRefresh, "Refresh Project Manager List")
        Me.btnRefresh.UseVisualStyleBackColor = True
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.AutoScroll = True
        Me.UltraTabPageControl2.Controls.Add(Me.btnMnuEmployeeDetails)
        Me.UltraTabPageControl2.Controls.Add(Me.lblempDetails)
        Me.UltraTabPageControl2.Controls.Add(Me.grdProEmployee)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(1, 24)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(978, 360)
        '
        'btnMnuEmployeeDetails
        '
        Me.btnMnuEmployeeDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMnuEmployeeDetails.BackgroundImage = My.Resources.Resources.more2022
        Me.btnMnuEmployeeDetails.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMnuEmployeeDetails.ContextMenuStrip = Me.cmsEmployeeDetails
        Me.btnMnuEmployeeDetails.FlatAppearance.BorderSize = 0
        Me.btnMnuEmployeeDetails.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnMnuEmployeeDetails.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMnuEmployeeDetails.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMnuEmployeeDetails.ForeColor = System.Drawing.Color.Black
        Me.btnMnuEmployeeDetails.Location = New System.Drawing.Point(931, 30)
        Me.btnMnuEmployeeDetails.Name = "btnMnuEmployeeDetails"
        Me.btnMnuEmployeeDetails.Size = New System.Drawing.Size(24, 24)
        Me.btnMnuEmployeeDetails.TabIndex = 634
        Me.btnMnuEmployeeDetails.UseVisualStyleBackColor = True
        '
        'cmsEmployeeDetails
        '
        Me.cmsEmployeeDetails.BackColor = System.Drawing.Color.White
        Me.cmsEmployeeDetails.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiEDadd, Me.tsmiEDdelete})
        Me.cmsEmployeeDetails.Name = "cmsProduct"
        Me.cmsEmployeeDetails.Size = New System.Drawing.Size(111, 48)
        '
        'tsmiEDadd
        '
        Me.tsmiEDadd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiEDadd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiEDadd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiEDadd.Name = "tsmiEDadd"
        Me.tsmiEDadd.Size = New System.Drawing.Size(110, 22)
        Me.tsmiEDadd.Text = "Add"
        Me.tsmiEDadd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiEDdelete
        '
        Me.tsmiEDdelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiEDdelete.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiEDdelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiEDdelete.Name = "tsmiEDdelete"
        Me.tsmiEDdelete.Size = New System.Drawing.Size(110, 22)
        Me.tsmiEDdelete.Text = "Delete"
        Me.tsmiEDdelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'lblempDetails
        '
        Me.lblempDetails.BackColor = System.Drawing.Color.Transparent
        Me.lblempDetails.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblempDetails.ForeColor = System.Drawing.Color.Black
        Me.lblempDetails.Location = New System.Drawing.Point(24, 33)
        Me.lblempDetails.Name = "lblempDetails"
        Me.lblempDetails.Size = New System.Drawing.Size(194, 19)
        Me.lblempDetails.TabIndex = 16
        Me.lblempDetails.Text = "Employee Details"
        '
        'grdProEmployee
        '
        Me.grdProEmployee.AllowUserToAddRows = False
        Me.grdProEmployee.AllowUserToDeleteRows = False
        Me.grdProEmployee.AllowUserToOrderColumns = True
        Me.grdProEmployee.AllowUserToResizeRows = False
        Me.grdProEmployee.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdProEmployee.BackgroundColor = System.Drawing.Color.White
        Me.grdProEmployee.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdProEmployee.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdProEmployee.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        dataGridViewCellStyle22.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle22.BackColor = System.Drawing.Color.White
        dataGridViewCellStyle22.Font = New System.Drawing.Font("Tahoma", 9.75!)
        dataGridViewCellStyle22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        dataGridViewCellStyle22.SelectionForeColor = System.Drawing.Color.Black
        dataGridViewCellStyle22.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdProEmployee.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle22
        Me.grdProEmployee.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdProEmployee.EnableHeadersVisualStyles = False
        Me.grdProEmployee.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdProEmployee.Location = New System.Drawing.Point(27, 55)
        Me.grdProEmployee.MultiSelect = False
        Me.grdProEmployee.Name = "grdProEmployee"
        Me.grdProEmployee.ReadOnly = True
        dataGridViewCellStyle23.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.grdProEmployee.RowHeadersDefaultCellStyle = dataGridViewCellStyle23
        Me.grdProEmployee.RowHeadersVisible = False
        dataGridViewCellStyle24.BackColor = System.Drawing.Color.White
        dataGridViewCellStyle24.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle24.ForeColor = System.Drawing.Color.Black
        dataGridViewCellStyle24.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        dataGridViewCellStyle24.SelectionForeColor = System.Drawing.Color.Black
        Me.grdProEmployee.RowsDefaultCellStyle = dataGridViewCellStyle24
        Me.grdProEmployee.RowTemplate.Height = 20
        Me.grdProEmployee.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdProEmployee.Size = New System.Drawing.Size(928, 281)
        Me.grdProEmployee.TabIndex = 15
        '
        'btnEmpDelete
        '
        Me.btnEmpDelete.BackColor = System.Drawing.Color.DarkRed
        Me.btnEmpDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEmpDelete.FlatAppearance.BorderSize = 0
        Me.btnEmpDelete.ForeColor = System.Drawing.Color.Black
        Me.btnEmpDelete.Location = New System.Drawing.Point(458, 325)
        Me.btnEmpDelete.Name = "btnEmpDelete"
        Me.btnEmpDelete.Size = New System.Drawing.Size(63, 23)
        Me.btnEmpDelete.TabIndex = 621
        Me.btnEmpDelete.Text = "Delete"
        Me.ttProject.SetToolTip(Me.btnEmpDelete, "Delete Employee")
        Me.btnEmpDelete.UseVisualStyleBackColor = False
        Me.btnEmpDelete.Visible = False
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.DarkRed
        Me.btnAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAdd.FlatAppearance.BorderSize = 0
        Me.btnAdd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(389, 325)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(63, 23)
        Me.btnAdd.TabIndex = 620
        Me.btnAdd.Text = "Add"
        Me.ttProject.SetToolTip(Me.btnAdd, "Add Employee")
        Me.btnAdd.UseVisualStyleBackColor = False
        Me.btnAdd.Visible = False
        '
        'grdProject
        '
        Me.grdProject.AllowUserToAddRows = False
        Me.grdProject.AllowUserToDeleteRows = False
        Me.grdProject.AllowUserToOrderColumns = True
        Me.grdProject.AllowUserToResizeRows = False
        Me.grdProject.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdProject.BackgroundColor = System.Drawing.Color.White
        Me.grdProject.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdProject.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdProject.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        dataGridViewCellStyle25.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        dataGridViewCellStyle25.BackColor = System.Drawing.Color.White
        dataGridViewCellStyle25.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle25.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        dataGridViewCellStyle25.SelectionForeColor = System.Drawing.Color.Black
        dataGridViewCellStyle25.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdProject.ColumnHeadersDefaultCellStyle = dataGridViewCellStyle25
        Me.grdProject.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdProject.EnableHeadersVisualStyles = False
        Me.grdProject.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdProject.Location = New System.Drawing.Point(24, 80)
        Me.grdProject.MultiSelect = False
        Me.grdProject.Name = "grdProject"
        Me.grdProject.ReadOnly = True
        dataGridViewCellStyle26.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdProject.RowHeadersDefaultCellStyle = dataGridViewCellStyle26
        Me.grdProject.RowHeadersVisible = False
        dataGridViewCellStyle27.BackColor = System.Drawing.Color.White
        dataGridViewCellStyle27.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        dataGridViewCellStyle27.ForeColor = System.Drawing.Color.Black
        dataGridViewCellStyle27.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        dataGridViewCellStyle27.SelectionForeColor = System.Drawing.Color.Black
        Me.grdProject.RowsDefaultCellStyle = dataGridViewCellStyle27
        Me.grdProject.RowTemplate.Height = 20
        Me.grdProject.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdProject.Size = New System.Drawing.Size(980, 239)
        Me.grdProject.TabIndex = 0
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.tssNew, Me.btnSave, Me.ToolStripSeparator4, Me.btnDelete, Me.ToolStripSeparator2, Me.btnClose, Me.tsptitle, Me.btnShowSearch})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(1028, 52)
        Me.TlStrip.TabIndex = 12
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
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 42)
        Me.ToolStripSeparator4.Visible = False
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
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 42)
        Me.ToolStripSeparator2.Visible = False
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
        Me.btnClose.Size = New System.Drawing.Size(49, 40)
        Me.btnClose.Text = "r"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.ToolTipText = "Close"
        '
        'tsptitle
        '
        Me.tsptitle.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsptitle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsptitle.Font = New System.Drawing.Font("Verdana", 18.0!)
        Me.tsptitle.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsptitle.Name = "tsptitle"
        Me.tsptitle.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tsptitle.Size = New System.Drawing.Size(101, 40)
        Me.tsptitle.Text = "Project"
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
        'epProject
        '
        Me.epProject.ContainerControl = Me
        '
        'grpsearch
        '
        Appearance86.BackColor = System.Drawing.Color.White
        Appearance86.BackColor2 = System.Drawing.Color.White
        Appearance86.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance86.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance86.FontData.Name = "Tahoma"
        Appearance86.FontData.SizeInPoints = 12.0!
        Me.grpsearch.Appearance = Appearance86
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Appearance20.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance20.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance20.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grpsearch.ContentAreaAppearance = Appearance20
        Me.grpsearch.Controls.Add(Me.UltraExpandableGroupBoxPanel1)
        Me.grpsearch.ExpandedSize = New System.Drawing.Size(368, 175)
        Me.grpsearch.ExpansionIndicator = Infragistics.Win.Misc.GroupBoxExpansionIndicator.Far
        Me.grpsearch.ExpansionIndicatorCollapsed = My.Resources.Resources.Search_w_2022
        Me.grpsearch.ExpansionIndicatorExpanded = My.Resources.Resources.Search_w_2022
        Me.grpsearch.ForeColor = System.Drawing.Color.Black
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance3.ForeColor = System.Drawing.Color.Black
        Me.grpsearch.HeaderAppearance = Appearance3
        Me.grpsearch.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.WindowsVista
        Me.grpsearch.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance4.FontData.BoldAsString = "False"
        Appearance4.ForeColor = System.Drawing.Color.White
        Me.grpsearch.HeaderCollapsedAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.ForeColor = System.Drawing.Color.White
        Me.grpsearch.HeaderExpandedAppearance = Appearance5
        Appearance6.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.grpsearch.HeaderHotTrackingAppearance = Appearance6
        Me.grpsearch.Location = New System.Drawing.Point(508, 12)
        Me.grpsearch.Name = "grpsearch"
        Me.grpsearch.Size = New System.Drawing.Size(368, 175)
        Me.grpsearch.TabIndex = 21
        Me.grpsearch.Text = "Search"
        Me.grpsearch.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.grpsearch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.grpsearch.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        Me.grpsearch.Visible = False
        '
        'UltraExpandableGroupBoxPanel1
        '
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnSearchClose)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnShowAll)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnSearch)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.CboProManager_Search)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.txtTName_Search)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblProManager)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblTName)
        Me.UltraExpandableGroupBoxPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraExpandableGroupBoxPanel1.Location = New System.Drawing.Point(3, 26)
        Me.UltraExpandableGroupBoxPanel1.Name = "UltraExpandableGroupBoxPanel1"
        Me.UltraExpandableGroupBoxPanel1.Size = New System.Drawing.Size(362, 146)
        Me.UltraExpandableGroupBoxPanel1.TabIndex = 0
        '
        'btnSearchClose
        '
        Me.btnSearchClose.BackColor = System.Drawing.Color.White
        Me.btnSearchClose.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnSearchClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnSearchClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchClose.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.btnSearchClose.ForeColor = System.Drawing.Color.Black
        Me.btnSearchClose.Location = New System.Drawing.Point(21, 96)
        Me.btnSearchClose.Name = "btnSearchClose"
        Me.btnSearchClose.Size = New System.Drawing.Size(75, 26)
        Me.btnSearchClose.TabIndex = 68
        Me.btnSearchClose.Text = "Close"
        Me.btnSearchClose.UseVisualStyleBackColor = False
        '
        'btnShowAll
        '
        Me.btnShowAll.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnShowAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnShowAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowAll.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowAll.Location = New System.Drawing.Point(182, 96)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(75, 26)
        Me.btnShowAll.TabIndex = 5
        Me.btnShowAll.Text = "Show All "
        Me.btnShowAll.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnSearch.FlatAppearance.BorderSize = 0
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.ForeColor = System.Drawing.Color.White
        Me.btnSearch.Location = New System.Drawing.Point(263, 96)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 26)
        Me.btnSearch.TabIndex = 4
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'CboProManager_Search
        '
        Me.CboProManager_Search.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboProManager_Search.FormattingEnabled = True
        Me.CboProManager_Search.Location = New System.Drawing.Point(133, 50)
        Me.CboProManager_Search.Name = "CboProManager_Search"
        Me.CboProManager_Search.Size = New System.Drawing.Size(205, 24)
        Me.CboProManager_Search.TabIndex = 3
        '
        'txtTName_Search
        '
        Me.txtTName_Search.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTName_Search.Location = New System.Drawing.Point(133, 21)
        Me.txtTName_Search.Name = "txtTName_Search"
        Me.txtTName_Search.Size = New System.Drawing.Size(205, 23)
        Me.txtTName_Search.TabIndex = 2
        '
        'lblProManager
        '
        Me.lblProManager.AutoSize = True
        Me.lblProManager.BackColor = System.Drawing.Color.Transparent
        Me.lblProManager.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProManager.Location = New System.Drawing.Point(21, 53)
        Me.lblProManager.Name = "lblProManager"
        Me.lblProManager.Size = New System.Drawing.Size(102, 16)
        Me.lblProManager.TabIndex = 1
        Me.lblProManager.Text = "Project Manager"
        '
        'lblTName
        '
        Me.lblTName.AutoSize = True
        Me.lblTName.BackColor = System.Drawing.Color.Transparent
        Me.lblTName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTName.Location = New System.Drawing.Point(21, 24)
        Me.lblTName.Name = "lblTName"
        Me.lblTName.Size = New System.Drawing.Size(85, 16)
        Me.lblTName.TabIndex = 0
        Me.lblTName.Text = "Project Name"
        '
        'utcProject
        '
        appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        appearance1.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        appearance1.BorderColor = System.Drawing.Color.White
        appearance1.ForeColor = System.Drawing.Color.White
        Me.utcProject.ActiveTabAppearance = appearance1
        Me.utcProject.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        appearance2.BackColor = System.Drawing.Color.White
        appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        appearance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.utcProject.Appearance = appearance2
        appearance90.BackColor = System.Drawing.Color.White
        Me.utcProject.ClientAreaAppearance = appearance90
        Me.utcProject.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcProject.Controls.Add(Me.UltraTabPageControl1)
        Me.utcProject.Controls.Add(Me.UltraTabPageControl2)
        Me.utcProject.Font = New System.Drawing.Font("Tahoma", 9.75!)
        appearance7.ForeColor = System.Drawing.Color.Black
        Me.utcProject.HotTrackAppearance = appearance7
        Me.utcProject.Location = New System.Drawing.Point(23, 336)
        Me.utcProject.Name = "utcProject"
        Appearance8.FontData.BoldAsString = "False"
        Appearance8.ForeColor = System.Drawing.Color.Black
        Me.utcProject.SelectedTabAppearance = Appearance8
        Me.utcProject.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcProject.Size = New System.Drawing.Size(980, 385)
        Me.utcProject.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.VisualStudio2005
        Appearance9.BackColor = System.Drawing.Color.White
        Me.utcProject.TabHeaderAreaAppearance = Appearance9
        Me.utcProject.TabIndex = 29
        Me.utcProject.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Me.utcProject.TabPadding = New System.Drawing.Size(10, 2)
        UltraTab1.Key = "General"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "General"
        UltraTab2.Key = "Employee"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Employee Details"
        Me.utcProject.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2})
        Me.utcProject.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(978, 360)
        '
        'ugbDetails
        '
        Appearance42.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance42
        Me.ugbDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.ugbDetails.Controls.Add(Me.lblOrgange)
        Me.ugbDetails.Controls.Add(Me.lblProDet)
        Me.ugbDetails.Controls.Add(Me.lblProj)
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Controls.Add(Me.lblPro)
        Me.ugbDetails.Controls.Add(Me.btnPrev)
        Me.ugbDetails.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbDetails.HeaderAppearance = Appearance11
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.ugbDetails.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOutsideBorder
        Me.ugbDetails.Location = New System.Drawing.Point(0, 688)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(1028, 58)
        Me.ugbDetails.TabIndex = 668
        Me.ugbDetails.Visible = False
        '
        'lblOrgange
        '
        Me.lblOrgange.AutoSize = True
        Me.lblOrgange.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrgange.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblOrgange.Location = New System.Drawing.Point(245, 11)
        Me.lblOrgange.Name = "lblOrgange"
        Me.lblOrgange.Size = New System.Drawing.Size(0, 32)
        Me.lblOrgange.TabIndex = 670
        '
        'lblProDet
        '
        Me.lblProDet.AutoSize = True
        Me.lblProDet.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProDet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblProDet.Location = New System.Drawing.Point(141, 11)
        Me.lblProDet.Name = "lblProDet"
        Me.lblProDet.Size = New System.Drawing.Size(107, 32)
        Me.lblProDet.TabIndex = 667
        Me.lblProDet.Text = "Details"
        '
        'lblProj
        '
        Me.lblProj.AutoSize = True
        Me.lblProj.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProj.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblProj.Location = New System.Drawing.Point(811, 25)
        Me.lblProj.Name = "lblProj"
        Me.lblProj.Size = New System.Drawing.Size(0, 18)
        Me.lblProj.TabIndex = 663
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
        'lblPro
        '
        Me.lblPro.AutoSize = True
        Me.lblPro.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPro.ForeColor = System.Drawing.Color.White
        Me.lblPro.Location = New System.Drawing.Point(39, 11)
        Me.lblPro.Name = "lblPro"
        Me.lblPro.Size = New System.Drawing.Size(109, 32)
        Me.lblPro.TabIndex = 664
        Me.lblPro.Text = "Project"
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
        'lblProjectList
        '
        Me.lblProjectList.AutoSize = True
        Me.lblProjectList.BackColor = System.Drawing.Color.Transparent
        Me.lblProjectList.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjectList.Location = New System.Drawing.Point(24, 61)
        Me.lblProjectList.Name = "lblProjectList"
        Me.lblProjectList.Size = New System.Drawing.Size(82, 16)
        Me.lblProjectList.TabIndex = 66481
        Me.lblProjectList.Text = "Project List"
        '
        'frmProject
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me.grpsearch)
        Me.Controls.Add(Me.btnEmpDelete)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.utcProject)
        Me.Controls.Add(Me.lblProjectList)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me.TlStrip)
        Me.Controls.Add(Me.grdProject)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmProject"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Project"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.cmsEmployeeDetails.ResumeLayout(False)
        CType(Me.grdProEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdProject, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.epProject, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpsearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpsearch.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.PerformLayout()
        CType(Me.utcProject, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcProject.ResumeLayout(False)
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
