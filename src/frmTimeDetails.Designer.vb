Partial Class frmTimeDetails
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTimeDetails))
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab5 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnHrs = New System.Windows.Forms.Button()
        Me.cmsHrs = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmi30Min = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi1Hrs = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi1Hr30Mins = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi2Hrs = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi2Hrs30Mins = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi3Hrs = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi3Hrs30Mins = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi4Hrs = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi4Hrs30Mins = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi5Hrs = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi5Hrs30Mins = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi6Hrs = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi6Hrs30Mins = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi7Hrs = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi7Hrs30Mins = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi8Hrs = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmi8Hrs30Mins = New System.Windows.Forms.ToolStripMenuItem()
        Me.lblFromTime = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.cboTask = New System.Windows.Forms.ComboBox()
        Me.btnTask = New System.Windows.Forms.Button()
        Me.lblSubTask = New System.Windows.Forms.Label()
        Me.dtpToTime = New System.Windows.Forms.DateTimePicker()
        Me.btnRefreshPRo = New System.Windows.Forms.Button()
        Me.lblWork = New System.Windows.Forms.Label()
        Me.btnSubTask = New System.Windows.Forms.Button()
        Me.cboProject = New System.Windows.Forms.ComboBox()
        Me.btnRefreshSub = New System.Windows.Forms.Button()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.btnWork = New System.Windows.Forms.Button()
        Me.dtpFromTime = New System.Windows.Forms.DateTimePicker()
        Me.lblToTime = New System.Windows.Forms.Label()
        Me.btnRefreshWork = New System.Windows.Forms.Button()
        Me.cboSubTask = New System.Windows.Forms.ComboBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.cboWork = New System.Windows.Forms.ComboBox()
        Me.btnrefreshTask = New System.Windows.Forms.Button()
        Me.lblTask = New System.Windows.Forms.Label()
        Me.btnProject = New System.Windows.Forms.Button()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnMnuTaskLink = New System.Windows.Forms.Button()
        Me.cmsLink = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiLinkView = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLinkAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiLinkDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnAddLink = New System.Windows.Forms.Button()
        Me.lblLink = New System.Windows.Forms.Label()
        Me.btnDeleteLink = New System.Windows.Forms.Button()
        Me.grdTaskLink = New System.Windows.Forms.DataGridView()
        Me.btnView = New System.Windows.Forms.Button()
        Me.UltraTabPageControl3 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnMnuAttachment = New System.Windows.Forms.Button()
        Me.cmsAttachment = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAttachmentView = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAttachmentAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAttachmentDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnAddAtt = New System.Windows.Forms.Button()
        Me.lbltskAttachment = New System.Windows.Forms.Label()
        Me.btnDelAtt = New System.Windows.Forms.Button()
        Me.grdTskAtt = New System.Windows.Forms.DataGridView()
        Me.btnViewAtt = New System.Windows.Forms.Button()
        Me.UltraTabPageControl4 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnMnuAttachmentS = New System.Windows.Forms.Button()
        Me.cmsAttachmentS = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiAttachmentSview = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAttachmentSadd = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiAttachmentSdelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.btnAddFTP = New System.Windows.Forms.Button()
        Me.lblFtp = New System.Windows.Forms.Label()
        Me.btnDeleteFTP = New System.Windows.Forms.Button()
        Me.grdFTP = New System.Windows.Forms.DataGridView()
        Me.btnViewFTP = New System.Windows.Forms.Button()
        Me.UltraTabPageControl5 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnRefOTRsn = New System.Windows.Forms.Button()
        Me.btnAddOTReason = New System.Windows.Forms.Button()
        Me.lblOtHrs = New System.Windows.Forms.Label()
        Me.txtOTDescription = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.cboOTReason = New System.Windows.Forms.ComboBox()
        Me.lblOTReason = New System.Windows.Forms.Label()
        Me.epTimeDetails = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TlStrip = New System.Windows.Forms.ToolStrip()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.tssNew = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.tssSave = New System.Windows.Forms.ToolStripSeparator()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.ttTimeDetails = New System.Windows.Forms.ToolTip(Me.components)
        Me.utcTimeDetails = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.UltraTabPageControl1.SuspendLayout()
        Me.cmsHrs.SuspendLayout()
        Me.UltraTabPageControl2.SuspendLayout()
        Me.cmsLink.SuspendLayout()
        CType(Me.grdTaskLink, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl3.SuspendLayout()
        Me.cmsAttachment.SuspendLayout()
        CType(Me.grdTskAtt, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl4.SuspendLayout()
        Me.cmsAttachmentS.SuspendLayout()
        CType(Me.grdFTP, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.UltraTabPageControl5.SuspendLayout()
        CType(Me.epTimeDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlStrip.SuspendLayout()
        CType(Me.utcTimeDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcTimeDetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.btnHrs)
        Me.UltraTabPageControl1.Controls.Add(Me.lblFromTime)
        Me.UltraTabPageControl1.Controls.Add(Me.txtDescription)
        Me.UltraTabPageControl1.Controls.Add(Me.cboTask)
        Me.UltraTabPageControl1.Controls.Add(Me.btnTask)
        Me.UltraTabPageControl1.Controls.Add(Me.lblSubTask)
        Me.UltraTabPageControl1.Controls.Add(Me.dtpToTime)
        Me.UltraTabPageControl1.Controls.Add(Me.btnRefreshPRo)
        Me.UltraTabPageControl1.Controls.Add(Me.lblWork)
        Me.UltraTabPageControl1.Controls.Add(Me.btnSubTask)
        Me.UltraTabPageControl1.Controls.Add(Me.cboProject)
        Me.UltraTabPageControl1.Controls.Add(Me.btnRefreshSub)
        Me.UltraTabPageControl1.Controls.Add(Me.lblProject)
        Me.UltraTabPageControl1.Controls.Add(Me.btnWork)
        Me.UltraTabPageControl1.Controls.Add(Me.dtpFromTime)
        Me.UltraTabPageControl1.Controls.Add(Me.lblToTime)
        Me.UltraTabPageControl1.Controls.Add(Me.btnRefreshWork)
        Me.UltraTabPageControl1.Controls.Add(Me.cboSubTask)
        Me.UltraTabPageControl1.Controls.Add(Me.lblDescription)
        Me.UltraTabPageControl1.Controls.Add(Me.cboWork)
        Me.UltraTabPageControl1.Controls.Add(Me.btnrefreshTask)
        Me.UltraTabPageControl1.Controls.Add(Me.lblTask)
        Me.UltraTabPageControl1.Controls.Add(Me.btnProject)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(543, 430)
        '
        'btnHrs
        '
        Me.btnHrs.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnHrs.ContextMenuStrip = Me.cmsHrs
        Me.btnHrs.FlatAppearance.BorderSize = 0
        Me.btnHrs.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnHrs.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnHrs.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnHrs.ForeColor = System.Drawing.Color.Black
        Me.btnHrs.Location = New System.Drawing.Point(248, 47)
        Me.btnHrs.Name = "btnHrs"
        Me.btnHrs.Size = New System.Drawing.Size(22, 22)
        Me.btnHrs.TabIndex = 40
        Me.btnHrs.Text = "Q"
        Me.ttTimeDetails.SetToolTip(Me.btnHrs, "Quick Link")
        Me.btnHrs.UseVisualStyleBackColor = False
        '
        'cmsHrs
        '
        Me.cmsHrs.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmi30Min, Me.tsmi1Hrs, Me.tsmi1Hr30Mins, Me.tsmi2Hrs, Me.tsmi2Hrs30Mins, Me.tsmi3Hrs, Me.tsmi3Hrs30Mins, Me.tsmi4Hrs, Me.tsmi4Hrs30Mins, Me.tsmi5Hrs, Me.tsmi5Hrs30Mins, Me.tsmi6Hrs, Me.tsmi6Hrs30Mins, Me.tsmi7Hrs, Me.tsmi7Hrs30Mins, Me.tsmi8Hrs, Me.tsmi8Hrs30Mins})
        Me.cmsHrs.Name = "cmsHrs"
        Me.cmsHrs.ShowImageMargin = False
        Me.cmsHrs.Size = New System.Drawing.Size(121, 378)
        '
        'tsmi30Min
        '
        Me.tsmi30Min.Name = "tsmi30Min"
        Me.tsmi30Min.Size = New System.Drawing.Size(120, 22)
        Me.tsmi30Min.Text = "30 Mins"
        '
        'tsmi1Hrs
        '
        Me.tsmi1Hrs.Name = "tsmi1Hrs"
        Me.tsmi1Hrs.Size = New System.Drawing.Size(120, 22)
        Me.tsmi1Hrs.Text = "1 Hr"
        '
        'tsmi1Hr30Mins
        '
        Me.tsmi1Hr30Mins.Name = "tsmi1Hr30Mins"
        Me.tsmi1Hr30Mins.Size = New System.Drawing.Size(120, 22)
        Me.tsmi1Hr30Mins.Text = "1 Hr 30 Mins"
        '
        'tsmi2Hrs
        '
        Me.tsmi2Hrs.Name = "tsmi2Hrs"
        Me.tsmi2Hrs.Size = New System.Drawing.Size(120, 22)
        Me.tsmi2Hrs.Text = "2 Hrs"
        '
        'tsmi2Hrs30Mins
        '
        Me.tsmi2Hrs30Mins.Name = "tsmi2Hrs30Mins"
        Me.tsmi2Hrs30Mins.Size = New System.Drawing.Size(120, 22)
        Me.tsmi2Hrs30Mins.Text = "2 Hrs 30 Mins"
        '
        'tsmi3Hrs
        '
        Me.tsmi3Hrs.Name = "tsmi3Hrs"
        Me.tsmi3Hrs.Size = New System.Drawing.Size(120, 22)
        Me.tsmi3Hrs.Text = "3 Hrs"
        '
        'tsmi3Hrs30Mins
        '
        Me.tsmi3Hrs30Mins.Name = "tsmi3Hrs30Mins"
        Me.tsmi3Hrs30Mins.Size = New System.Drawing.Size(120, 22)
        Me.tsmi3Hrs30Mins.Text = "3 Hrs 30 Mins"
        '
        'tsmi4Hrs
        '
        Me.tsmi4Hrs.Name = "tsmi4Hrs"
        Me.tsmi4Hrs.Size = New System.Drawing.Size(120, 22)
        Me.tsmi4Hrs.Text = "4 Hrs"
        '
        'tsmi4Hrs30Mins
        '
        Me.tsmi4Hrs30Mins.Name = "tsmi4Hrs30Mins"
        Me.tsmi4Hrs30Mins.Size = New System.Drawing.Size(120, 22)
        Me.tsmi4Hrs30Mins.Text = "4 Hrs 30 Mins"
        '
        'tsmi5Hrs
        '
        Me.tsmi5Hrs.Name = "tsmi5Hrs"
        Me.tsmi5Hrs.Size = New System.Drawing.Size(120, 22)
        Me.tsmi5Hrs.Text = "5 Hrs"
        '
        'tsmi5Hrs30Mins
        '
        Me.tsmi5Hrs30Mins.Name = "tsmi5Hrs30Mins"
        Me.tsmi5Hrs30Mins.Size = New System.Drawing.Size(120, 22)
        Me.tsmi5Hrs30Mins.Text = "5 Hrs 30 Mins"
        '
        'tsmi6Hrs
        '
        Me.tsmi6Hrs.Name = "tsmi6Hrs"
        Me.tsmi6Hrs.Size = New System.Drawing.Size(120, 22)
        Me.tsmi6Hrs.Text = "6 Hrs"
        '
        'tsmi6Hrs30Mins
        '
        Me.tsmi6Hrs30Mins.Name = "tsmi6Hrs30Mins"
        Me.tsmi6Hrs30Mins.Size = New System.Drawing.Size(120, 22)
        Me.tsmi6Hrs30Mins.Text = "6 Hrs 30 Mins"
        '
        'tsmi7Hrs
        '
        Me.tsmi7Hrs.Name = "tsmi7Hrs"
        Me.tsmi7Hrs.Size = New System.Drawing.Size(120, 22)
        Me.tsmi7Hrs.Text = "7 Hrs"
        '
        'tsmi7Hrs30Mins
        '
        Me.tsmi7Hrs30Mins.Name = "tsmi7Hrs30Mins"
        Me.tsmi7Hrs30Mins.Size = New System.Drawing.Size(120, 22)
        Me.tsmi7Hrs30Mins.Text = "7 Hrs 30 Mins"
        '
        'tsmi8Hrs
        '
        Me.tsmi8Hrs.Name = "tsmi8Hrs"
        Me.tsmi8Hrs.Size = New System.Drawing.Size(120, 22)
        Me.tsmi8Hrs.Text = "8 Hrs"
        '
        'tsmi8Hrs30Mins
        '
        Me.tsmi8Hrs30Mins.Name = "tsmi8Hrs30Mins"
        Me.tsmi8Hrs30Mins.Size = New System.Drawing.Size(120, 22)
        Me.tsmi8Hrs30Mins.Text = "8 Hrs 30 Mins"
        '
        'lblFromTime
        '
        Me.lblFromTime.AutoSize = True
        Me.lblFromTime.BackColor = System.Drawing.Color.Transparent
        Me.lblFromTime.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFromTime.Location = New System.Drawing.Point(35, 50)
        Me.lblFromTime.Name = "lblFromTime"
        Me.lblFromTime.Size = New System.Drawing.Size(83, 16)
        Me.lblFromTime.TabIndex = 8
        Me.lblFromTime.Text = "From Time *"
        '
        'txtDescription
        '
        Me.txtDescription.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.Location = New System.Drawing.Point(133, 239)
        Me.txtDescription.MaxLength = 255
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(358, 148)
        Me.txtDescription.TabIndex = 38
        '
        'cboTask
        '
        Me.cboTask.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTask.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTask.FormattingEnabled = True
        Me.cboTask.Location = New System.Drawing.Point(133, 175)
        Me.cboTask.Name = "cboTask"
        Me.cboTask.Size = New System.Drawing.Size(301, 24)
        Me.cboTask.TabIndex = 5
        '
        'btnTask
        '
        Me.btnTask.BackgroundImage = CType(resources.GetObject("btnTask.BackgroundImage"), System.Drawing.Image)
        Me.btnTask.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnTask.FlatAppearance.BorderSize = 0
        Me.btnTask.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnTask.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTask.ForeColor = System.Drawing.Color.Black
        Me.btnTask.Location = New System.Drawing.Point(448, 179)
        Me.btnTask.Name = "btnTask"
        Me.btnTask.Size = New System.Drawing.Size(16, 16)
        Me.btnTask.TabIndex = 34
        Me.ttTimeDetails.SetToolTip(Me.btnTask, "Go to Task Master")
        Me.btnTask.UseVisualStyleBackColor = True
        '
        'lblSubTask
        '
        Me.lblSubTask.AutoSize = True
        Me.lblSubTask.BackColor = System.Drawing.Color.Transparent
        Me.lblSubTask.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubTask.Location = New System.Drawing.Point(35, 211)
        Me.lblSubTask.Name = "lblSubTask"
        Me.lblSubTask.Size = New System.Drawing.Size(61, 16)
        Me.lblSubTask.TabIndex = 7
        Me.lblSubTask.Text = "Sub Task"
        '
        'dtpToTime
        '
        Me.dtpToTime.CustomFormat = "HH:mm"
        Me.dtpToTime.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpToTime.Location = New System.Drawing.Point(133, 79)
        Me.dtpToTime.Name = "dtpToTime"
        Me.dtpToTime.ShowUpDown = True
        Me.dtpToTime.Size = New System.Drawing.Size(109, 23)
        Me.dtpToTime.TabIndex = 2
        '
        'btnRefreshPRo
        '
        Me.btnRefreshPRo.BackgroundImage = CType(resources.GetObject("btnRefreshPRo.BackgroundImage"), System.Drawing.Image)
        Me.btnRefreshPRo.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefreshPRo.FlatAppearance.BorderSize = 0
        Me.btnRefreshPRo.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnRefreshPRo.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshPRo.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshPRo.Location = New System.Drawing.Point(475, 115)
        Me.btnRefreshPRo.Name = "btnRefreshPRo"
        Me.btnRefreshPRo.Size = New System.Drawing.Size(16, 16)
        Me.btnRefreshPRo.TabIndex = 31
        Me.ttTimeDetails.SetToolTip(Me.btnRefreshPRo, "Refresh Project List")
        Me.btnRefreshPRo.UseVisualStyleBackColor = True
        '
        'lblWork
        '
        Me.lblWork.AutoSize = True
        Me.lblWork.BackColor = System.Drawing.Color.Transparent
        Me.lblWork.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWork.Location = New System.Drawing.Point(35, 147)
        Me.lblWork.Name = "lblWork"
        Me.lblWork.Size = New System.Drawing.Size(38, 16)
        Me.lblWork.TabIndex = 5
        Me.lblWork.Text = "Work"
        '
        'btnSubTask
        '
        Me.btnSubTask.BackgroundImage = CType(resources.GetObject("btnSubTask.BackgroundImage"), System.Drawing.Image)
        Me.btnSubTask.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSubTask.FlatAppearance.BorderSize = 0
        Me.btnSubTask.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnSubTask.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSubTask.ForeColor = System.Drawing.Color.Black
        Me.btnSubTask.Location = New System.Drawing.Point(448, 211)
        Me.btnSubTask.Name = "btnSubTask"
        Me.btnSubTask.Size = New System.Drawing.Size(16, 16)
        Me.btnSubTask.TabIndex = 36
        Me.ttTimeDetails.SetToolTip(Me.btnSubTask, "Go to Sub Task Master")
        Me.btnSubTask.UseVisualStyleBackColor = True
        '
        'cboProject
        '
        Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProject.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.Location = New System.Drawing.Point(133, 111)
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(301, 24)
        Me.cboProject.TabIndex = 3
        '
        'btnRefreshSub
        '
        Me.btnRefreshSub.BackgroundImage = CType(resources.GetObject("btnRefreshSub.BackgroundImage"), System.Drawing.Image)
        Me.btnRefreshSub.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefreshSub.FlatAppearance.BorderSize = 0
        Me.btnRefreshSub.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnRefreshSub.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshSub.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshSub.Location = New System.Drawing.Point(475, 211)
        Me.btnRefreshSub.Name = "btnRefreshSub"
        Me.btnRefreshSub.Size = New System.Drawing.Size(16, 16)
        Me.btnRefreshSub.TabIndex = 37
        Me.ttTimeDetails.SetToolTip(Me.btnRefreshSub, "Refresh Sub Task List")
        Me.btnRefreshSub.UseVisualStyleBackColor = True
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.BackColor = System.Drawing.Color.Transparent
        Me.lblProject.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProject.Location = New System.Drawing.Point(35, 115)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(48, 16)
        Me.lblProject.TabIndex = 4
        Me.lblProject.Text = "Project"
        '
        'btnWork
        '
        Me.btnWork.BackgroundImage = CType(resources.GetObject("btnWork.BackgroundImage"), System.Drawing.Image)
        Me.btnWork.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnWork.FlatAppearance.BorderSize = 0
        Me.btnWork.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnWork.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnWork.ForeColor = System.Drawing.Color.Black
        Me.btnWork.Location = New System.Drawing.Point(448, 147)
        Me.btnWork.Name = "btnWork"
        Me.btnWork.Size = New System.Drawing.Size(16, 16)
        Me.btnWork.TabIndex = 32
        Me.ttTimeDetails.SetToolTip(Me.btnWork, "Go to Work Master")
        Me.btnWork.UseVisualStyleBackColor = True
        '
        'dtpFromTime
        '
        Me.dtpFromTime.CustomFormat = "HH:mm"
        Me.dtpFromTime.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromTime.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.dtpFromTime.Location = New System.Drawing.Point(133, 47)
        Me.dtpFromTime.Name = "dtpFromTime"
        Me.dtpFromTime.ShowUpDown = True
        Me.dtpFromTime.Size = New System.Drawing.Size(109, 23)
        Me.dtpFromTime.TabIndex = 1
        '
        'lblToTime
        '
        Me.lblToTime.AutoSize = True
        Me.lblToTime.BackColor = System.Drawing.Color.Transparent
        Me.lblToTime.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToTime.Location = New System.Drawing.Point(35, 84)
        Me.lblToTime.Name = "lblToTime"
        Me.lblToTime.Size = New System.Drawing.Size(68, 16)
        Me.lblToTime.TabIndex = 9
        Me.lblToTime.Text = "To Time *"
        '
        'btnRefreshWork
        '
        Me.btnRefreshWork.BackgroundImage = CType(resources.GetObject("btnRefreshWork.BackgroundImage"), System.Drawing.Image)
        Me.btnRefreshWork.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefreshWork.FlatAppearance.BorderSize = 0
        Me.btnRefreshWork.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnRefreshWork.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefreshWork.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefreshWork.Location = New System.Drawing.Point(475, 147)
        Me.btnRefreshWork.Name = "btnRefreshWork"
        Me.btnRefreshWork.Size = New System.Drawing.Size(16, 16)
        Me.btnRefreshWork.TabIndex = 33
        Me.ttTimeDetails.SetToolTip(Me.btnRefreshWork, "Refresh Work List")
        Me.btnRefreshWork.UseVisualStyleBackColor = True
        '
        'cboSubTask
        '
        Me.cboSubTask.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboSubTask.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboSubTask.FormattingEnabled = True
        Me.cboSubTask.Location = New System.Drawing.Point(133, 207)
        Me.cboSubTask.Name = "cboSubTask"
        Me.cboSubTask.Size = New System.Drawing.Size(301, 24)
        Me.cboSubTask.TabIndex = 6
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.BackColor = System.Drawing.Color.Transparent
        Me.lblDescription.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.Location = New System.Drawing.Point(35, 251)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(40, 16)
        Me.lblDescription.TabIndex = 39
        Me.lblDescription.Text = "Notes"
        '
        'cboWork
        '
        Me.cboWork.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWork.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWork.FormattingEnabled = True
        Me.cboWork.Location = New System.Drawing.Point(133, 143)
        Me.cboWork.Name = "cboWork"
        Me.cboWork.Size = New System.Drawing.Size(301, 24)
        Me.cboWork.TabIndex = 4
        '
        'btnrefreshTask
        '
        Me.btnrefreshTask.BackgroundImage = CType(resources.GetObject("btnrefreshTask.BackgroundImage"), System.Drawing.Image)
        Me.btnrefreshTask.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnrefreshTask.FlatAppearance.BorderSize = 0
        Me.btnrefreshTask.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnrefreshTask.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnrefreshTask.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnrefreshTask.Location = New System.Drawing.Point(475, 179)
        Me.btnrefreshTask.Name = "btnrefreshTask"
        Me.btnrefreshTask.Size = New System.Drawing.Size(16, 16)
        Me.btnrefreshTask.TabIndex = 35
        Me.ttTimeDetails.SetToolTip(Me.btnrefreshTask, "Refresh Task List")
        Me.btnrefreshTask.UseVisualStyleBackColor = True
        '
        'lblTask
        '
        Me.lblTask.AutoSize = True
        Me.lblTask.BackColor = System.Drawing.Color.Transparent
        Me.lblTask.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTask.Location = New System.Drawing.Point(35, 179)
        Me.lblTask.Name = "lblTask"
        Me.lblTask.Size = New System.Drawing.Size(47, 16)
        Me.lblTask.TabIndex = 6
        Me.lblTask.Text = "Task *"
        '
        'btnProject
        '
        Me.btnProject.BackgroundImage = CType(resources.GetObject("btnProject.BackgroundImage"), System.Drawing.Image)
        Me.btnProject.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnProject.FlatAppearance.BorderSize = 0
        Me.btnProject.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnProject.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnProject.ForeColor = System.Drawing.Color.Black
        Me.btnProject.Location = New System.Drawing.Point(448, 115)
        Me.btnProject.Name = "btnProject"
        Me.btnProject.Size = New System.Drawing.Size(16, 16)
        Me.btnProject.TabIndex = 30
        Me.ttTimeDetails.SetToolTip(Me.btnProject, "Go to Project Master")
        Me.btnProject.UseVisualStyleBackColor = True
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Controls.Add(Me.btnMnuTaskLink)
        Me.UltraTabPageControl2.Controls.Add(Me.btnAddLink)
        Me.UltraTabPageControl2.Controls.Add(Me.lblLink)
        Me.UltraTabPageControl2.Controls.Add(Me.btnDeleteLink)
        Me.UltraTabPageControl2.Controls.Add(Me.grdTaskLink)
        Me.UltraTabPageControl2.Controls.Add(Me.btnView)
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(543, 430)
        '
        'btnMnuTaskLink
        '
        Me.btnMnuTaskLink.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMnuTaskLink.BackgroundImage = My.Resources.Resources.more2022
        Me.btnMnuTaskLink.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMnuTaskLink.ContextMenuStrip = Me.cmsLink
        Me.btnMnuTaskLink.FlatAppearance.BorderSize = 0
        Me.btnMnuTaskLink.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnMnuTaskLink.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMnuTaskLink.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMnuTaskLink.ForeColor = System.Drawing.Color.Black
        Me.btnMnuTaskLink.Location = New System.Drawing.Point(483, 45)
        Me.btnMnuTaskLink.Name = "btnMnuTaskLink"
        Me.btnMnuTaskLink.Size = New System.Drawing.Size(24, 24)
        Me.btnMnuTaskLink.TabIndex = 627
        Me.btnMnuTaskLink.UseVisualStyleBackColor = True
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
        'btnAddLink
        '
        Me.btnAddLink.BackgroundImage = My.Resources.Resources.add
        Me.btnAddLink.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddLink.FlatAppearance.BorderSize = 0
        Me.btnAddLink.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnAddLink.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddLink.Location = New System.Drawing.Point(291, 10)
        Me.btnAddLink.Name = "btnAddLink"
        Me.btnAddLink.Size = New System.Drawing.Size(20, 20)
        Me.btnAddLink.TabIndex = 610
        Me.ttTimeDetails.SetToolTip(Me.btnAddLink, "Add Link")
        Me.btnAddLink.UseVisualStyleBackColor = True
        Me.btnAddLink.Visible = False
        '
        'lblLink
        '
        Me.lblLink.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLink.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblLink.Location = New System.Drawing.Point(35, 50)
        Me.lblLink.Name = "lblLink"
        Me.lblLink.Size = New System.Drawing.Size(135, 20)
        Me.lblLink.TabIndex = 611
        Me.lblLink.Text = "Task Link"
        '
        'btnDeleteLink
        '
        Me.btnDeleteLink.BackgroundImage = My.Resources.Resources.trash_bin
        Me.btnDeleteLink.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDeleteLink.FlatAppearance.BorderSize = 0
        Me.btnDeleteLink.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnDeleteLink.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteLink.Location = New System.Drawing.Point(317, 10)
        Me.btnDeleteLink.Name = "btnDeleteLink"
        Me.btnDeleteLink.Size = New System.Drawing.Size(17, 20)
        Me.btnDeleteLink.TabIndex = 612
        Me.ttTimeDetails.SetToolTip(Me.btnDeleteLink, "Delete Link")
        Me.btnDeleteLink.UseVisualStyleBackColor = True
        Me.btnDeleteLink.Visible = False
        '
        'grdTaskLink
        '
        Me.grdTaskLink.AllowUserToAddRows = False
        Me.grdTaskLink.AllowUserToDeleteRows = False
        Me.grdTaskLink.AllowUserToResizeRows = False
        Me.grdTaskLink.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdTaskLink.BackgroundColor = System.Drawing.Color.White
        Me.grdTaskLink.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdTaskLink.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdTaskLink.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 9.75!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdTaskLink.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdTaskLink.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdTaskLink.EnableHeadersVisualStyles = False
        Me.grdTaskLink.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdTaskLink.Location = New System.Drawing.Point(38, 73)
        Me.grdTaskLink.MultiSelect = False
        Me.grdTaskLink.Name = "grdTaskLink"
        Me.grdTaskLink.ReadOnly = True
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.grdTaskLink.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdTaskLink.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.grdTaskLink.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdTaskLink.RowTemplate.Height = 20
        Me.grdTaskLink.RowTemplate.ReadOnly = True
        Me.grdTaskLink.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdTaskLink.Size = New System.Drawing.Size(469, 337)
        Me.grdTaskLink.StandardTab = True
        Me.grdTaskLink.TabIndex = 609
        '
        'btnView
        '
        Me.btnView.BackColor = System.Drawing.Color.Transparent
        Me.btnView.BackgroundImage = CType(resources.GetObject("btnView.BackgroundImage"), System.Drawing.Image)
        Me.btnView.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnView.FlatAppearance.BorderSize = 0
        Me.btnView.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnView.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnView.Location = New System.Drawing.Point(260, 10)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(25, 20)
        Me.btnView.TabIndex = 608
        Me.ttTimeDetails.SetToolTip(Me.btnView, "View Link")
        Me.btnView.UseVisualStyleBackColor = False
        Me.btnView.Visible = False
        '
        'UltraTabPageControl3
        '
        Me.UltraTabPageControl3.Controls.Add(Me.btnMnuAttachment)
        Me.UltraTabPageControl3.Controls.Add(Me.btnAddAtt)
        Me.UltraTabPageControl3.Controls.Add(Me.lbltskAttachment)
        Me.UltraTabPageControl3.Controls.Add(Me.btnDelAtt)
        Me.UltraTabPageControl3.Controls.Add(Me.grdTskAtt)
        Me.UltraTabPageControl3.Controls.Add(Me.btnViewAtt)
        Me.UltraTabPageControl3.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl3.Name = "UltraTabPageControl3"
        Me.UltraTabPageControl3.Size = New System.Drawing.Size(543, 430)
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
        Me.btnMnuAttachment.Location = New System.Drawing.Point(488, 43)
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
        'btnAddAtt
        '
        Me.btnAddAtt.BackgroundImage = My.Resources.Resources.add
        Me.btnAddAtt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddAtt.FlatAppearance.BorderSize = 0
        Me.btnAddAtt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnAddAtt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddAtt.Location = New System.Drawing.Point(285, 10)
        Me.btnAddAtt.Name = "btnAddAtt"
        Me.btnAddAtt.Size = New System.Drawing.Size(20, 20)
        Me.btnAddAtt.TabIndex = 615
        Me.ttTimeDetails.SetToolTip(Me.btnAddAtt, "Add Attachment")
        Me.btnAddAtt.UseVisualStyleBackColor = True
        Me.btnAddAtt.Visible = False
        '
        'lbltskAttachment
        '
        Me.lbltskAttachment.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lbltskAttachment.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lbltskAttachment.Location = New System.Drawing.Point(35, 50)
        Me.lbltskAttachment.Name = "lbltskAttachment"
        Me.lbltskAttachment.Size = New System.Drawing.Size(135, 20)
        Me.lbltskAttachment.TabIndex = 616
        Me.lbltskAttachment.Text = "Task Attachment"
        '
        'btnDelAtt
        '
        Me.btnDelAtt.BackgroundImage = My.Resources.Resources.trash_bin
        Me.btnDelAtt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDelAtt.FlatAppearance.BorderSize = 0
        Me.btnDelAtt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnDelAtt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDelAtt.Location = New System.Drawing.Point(311, 10)
        Me.btnDelAtt.Name = "btnDelAtt"
        Me.btnDelAtt.Size = New System.Drawing.Size(17, 20)
        Me.btnDelAtt.TabIndex = 617
        Me.ttTimeDetails.SetToolTip(Me.btnDelAtt, "Delete Attachment")
        Me.btnDelAtt.UseVisualStyleBackColor = True
        Me.btnDelAtt.Visible = False
        '
        'grdTskAtt
        '
        Me.grdTskAtt.AllowUserToAddRows = False
        Me.grdTskAtt.AllowUserToDeleteRows = False
        Me.grdTskAtt.AllowUserToResizeRows = False
        Me.grdTskAtt.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdTskAtt.BackgroundColor = System.Drawing.Color.White
        Me.grdTskAtt.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdTskAtt.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdTskAtt.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 9.75!)
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdTskAtt.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.grdTskAtt.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdTskAtt.EnableHeadersVisualStyles = False
        Me.grdTskAtt.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdTskAtt.Location = New System.Drawing.Point(38, 73)
        Me.grdTskAtt.MultiSelect = False
        Me.grdTskAtt.Name = "grdTskAtt"
        Me.grdTskAtt.ReadOnly = True
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.grdTskAtt.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.grdTskAtt.RowHeadersVisible = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        Me.grdTskAtt.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.grdTskAtt.RowTemplate.Height = 20
        Me.grdTskAtt.RowTemplate.ReadOnly = True
        Me.grdTskAtt.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdTskAtt.Size = New System.Drawing.Size(469, 337)
        Me.grdTskAtt.StandardTab = True
        Me.grdTskAtt.TabIndex = 614
        '
        'btnViewAtt
        '
        Me.btnViewAtt.BackColor = System.Drawing.Color.Transparent
        Me.btnViewAtt.BackgroundImage = CType(resources.GetObject("btnViewAtt.BackgroundImage"), System.Drawing.Image)
        Me.btnViewAtt.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnViewAtt.FlatAppearance.BorderSize = 0
        Me.btnViewAtt.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnViewAtt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnViewAtt.Location = New System.Drawing.Point(254, 10)
        Me.btnViewAtt.Name = "btnViewAtt"
        Me.btnViewAtt.Size = New System.Drawing.Size(25, 20)
        Me.btnViewAtt.TabIndex = 613
        Me.ttTimeDetails.SetToolTip(Me.btnViewAtt, "View Attachment")
        Me.btnViewAtt.UseVisualStyleBackColor = False
        Me.btnViewAtt.Visible = False
        '
        'UltraTabPageControl4
        '
        Me.UltraTabPageControl4.Controls.Add(Me.btnMnuAttachmentS)
        Me.UltraTabPageControl4.Controls.Add(Me.btnAddFTP)
        Me.UltraTabPageControl4.Controls.Add(Me.lblFtp)
        Me.UltraTabPageControl4.Controls.Add(Me.btnDeleteFTP)
        Me.UltraTabPageControl4.Controls.Add(Me.grdFTP)
        Me.UltraTabPageControl4.Controls.Add(Me.btnViewFTP)
        Me.UltraTabPageControl4.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl4.Name = "UltraTabPageControl4"
        Me.UltraTabPageControl4.Size = New System.Drawing.Size(543, 430)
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
        Me.btnMnuAttachmentS.Location = New System.Drawing.Point(481, 42)
        Me.btnMnuAttachmentS.Name = "btnMnuAttachmentS"
        Me.btnMnuAttachmentS.Size = New System.Drawing.Size(24, 24)
        Me.btnMnuAttachmentS.TabIndex = 629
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
        'btnAddFTP
        '
        Me.btnAddFTP.BackgroundImage = My.Resources.Resources.add
        Me.btnAddFTP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddFTP.FlatAppearance.BorderSize = 0
        Me.btnAddFTP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnAddFTP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddFTP.Location = New System.Drawing.Point(285, 10)
        Me.btnAddFTP.Name = "btnAddFTP"
        Me.btnAddFTP.Size = New System.Drawing.Size(20, 20)
        Me.btnAddFTP.TabIndex = 620
        Me.ttTimeDetails.SetToolTip(Me.btnAddFTP, "Add Attachment (S)")
        Me.btnAddFTP.UseVisualStyleBackColor = True
        Me.btnAddFTP.Visible = False
        '
        'lblFtp
        '
        Me.lblFtp.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblFtp.ImageAlign = System.Drawing.ContentAlignment.TopLeft
        Me.lblFtp.Location = New System.Drawing.Point(35, 50)
        Me.lblFtp.Name = "lblFtp"
        Me.lblFtp.Size = New System.Drawing.Size(135, 20)
        Me.lblFtp.TabIndex = 621
        Me.lblFtp.Text = "Task Attachment (S)"
        '
        'btnDeleteFTP
        '
        Me.btnDeleteFTP.BackgroundImage = My.Resources.Resources.trash_bin
        Me.btnDeleteFTP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDeleteFTP.FlatAppearance.BorderSize = 0
        Me.btnDeleteFTP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnDeleteFTP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDeleteFTP.Location = New System.Drawing.Point(311, 10)
        Me.btnDeleteFTP.Name = "btnDeleteFTP"
        Me.btnDeleteFTP.Size = New System.Drawing.Size(17, 20)
        Me.btnDeleteFTP.TabIndex = 622
        Me.ttTimeDetails.SetToolTip(Me.btnDeleteFTP, "Delete Attachment (S)")
        Me.btnDeleteFTP.UseVisualStyleBackColor = True
        Me.btnDeleteFTP.Visible = False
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
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 9.75!)
        DataGridViewCellStyle7.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle7.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdFTP.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.grdFTP.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdFTP.EnableHeadersVisualStyles = False
        Me.grdFTP.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdFTP.Location = New System.Drawing.Point(38, 71)
        Me.grdFTP.MultiSelect = False
        Me.grdFTP.Name = "grdFTP"
        Me.grdFTP.ReadOnly = True
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.grdFTP.RowHeadersDefaultCellStyle = DataGridViewCellStyle8
        Me.grdFTP.RowHeadersVisible = False
        DataGridViewCellStyle9.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle9.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle9.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle9.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle9.SelectionForeColor = System.Drawing.Color.Black
        Me.grdFTP.RowsDefaultCellStyle = DataGridViewCellStyle9
        Me.grdFTP.RowTemplate.Height = 20
        Me.grdFTP.RowTemplate.ReadOnly = True
        Me.grdFTP.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdFTP.Size = New System.Drawing.Size(469, 337)
        Me.grdFTP.StandardTab = True
        Me.grdFTP.TabIndex = 619
        '
        'btnViewFTP
        '
        Me.btnViewFTP.BackColor = System.Drawing.Color.Transparent
        Me.btnViewFTP.BackgroundImage = CType(resources.GetObject("btnViewFTP.BackgroundImage"), System.Drawing.Image)
        Me.btnViewFTP.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnViewFTP.FlatAppearance.BorderSize = 0
        Me.btnViewFTP.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(246, Byte), Integer), CType(CType(237, Byte), Integer))
        Me.btnViewFTP.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnViewFTP.Location = New System.Drawing.Point(254, 10)
        Me.btnViewFTP.Name = "btnViewFTP"
        Me.btnViewFTP.Size = New System.Drawing.Size(25, 20)
        Me.btnViewFTP.TabIndex = 618
        Me.ttTimeDetails.SetToolTip(Me.btnViewFTP, "View Attachment (S)")
        Me.btnViewFTP.UseVisualStyleBackColor = False
        Me.btnViewFTP.Visible = False
        '
        'UltraTabPageControl5
        '
        Me.UltraTabPageControl5.Controls.Add(Me.btnRefOTRsn)
        Me.UltraTabPageControl5.Controls.Add(Me.btnAddOTReason)
        Me.UltraTabPageControl5.Controls.Add(Me.lblOtHrs)
        Me.UltraTabPageControl5.Controls.Add(Me.txtOTDescription)
        Me.UltraTabPageControl5.Controls.Add(Me.Label1)
        Me.UltraTabPageControl5.Controls.Add(Me.cboOTReason)
        Me.UltraTabPageControl5.Controls.Add(Me.lblOTReason)
        Me.UltraTabPageControl5.Location = New System.Drawing.Point(1, 24)
        Me.UltraTabPageControl5.Name = "UltraTabPageControl5"
        Me.UltraTabPageControl5.Size = New System.Drawing.Size(543, 430)
        '
        'btnRefOTRsn
        '
        Me.btnRefOTRsn.BackgroundImage = My.Resources.Resources.bRefresh2022
        Me.btnRefOTRsn.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnRefOTRsn.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnRefOTRsn.FlatAppearance.BorderSize = 0
        Me.btnRefOTRsn.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnRefOTRsn.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnRefOTRsn.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefOTRsn.Location = New System.Drawing.Point(441, 80)
        Me.btnRefOTRsn.Name = "btnRefOTRsn"
        Me.btnRefOTRsn.Size = New System.Drawing.Size(16, 16)
        Me.btnRefOTRsn.TabIndex = 37
        Me.ttTimeDetails.SetToolTip(Me.btnRefOTRsn, "Refresh OT Reason List")
        Me.btnRefOTRsn.UseVisualStyleBackColor = True
        '
        'btnAddOTReason
        '
        Me.btnAddOTReason.BackgroundImage = My.Resources.Resources.bAdd2022
        Me.btnAddOTReason.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddOTReason.FlatAppearance.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.btnAddOTReason.FlatAppearance.BorderSize = 0
        Me.btnAddOTReason.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnAddOTReason.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnAddOTReason.ForeColor = System.Drawing.Color.Black
        Me.btnAddOTReason.Location = New System.Drawing.Point(414, 80)
        Me.btnAddOTReason.Name = "btnAddOTReason"
        Me.btnAddOTReason.Size = New System.Drawing.Size(16, 16)
        Me.btnAddOTReason.TabIndex = 36
        Me.ttTimeDetails.SetToolTip(Me.btnAddOTReason, "Go to Parameter Master")
        Me.btnAddOTReason.UseVisualStyleBackColor = True
        '
        'lblOtHrs
        '
        Me.lblOtHrs.AutoSize = True
        Me.lblOtHrs.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOtHrs.Location = New System.Drawing.Point(35, 50)
        Me.lblOtHrs.Name = "lblOtHrs"
        Me.lblOtHrs.Size = New System.Drawing.Size(61, 16)
        Me.lblOtHrs.TabIndex = 35
        Me.lblOtHrs.Text = "OT Hrs : "
        '
        'txtOTDescription
        '
        Me.txtOTDescription.Enabled = False
        Me.txtOTDescription.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOTDescription.Location = New System.Drawing.Point(114, 115)
        Me.txtOTDescription.MaxLength = 255
        Me.txtOTDescription.Multiline = True
        Me.txtOTDescription.Name = "txtOTDescription"
        Me.txtOTDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOTDescription.Size = New System.Drawing.Size(343, 165)
        Me.txtOTDescription.TabIndex = 33
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(36, 132)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(71, 16)
        Me.Label1.TabIndex = 34
        Me.Label1.Text = "Description"
        '
        'cboOTReason
        '
        Me.cboOTReason.BackColor = System.Drawing.Color.White
        Me.cboOTReason.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOTReason.Enabled = False
        Me.cboOTReason.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOTReason.ForeColor = System.Drawing.Color.Black
        Me.cboOTReason.FormattingEnabled = True
        Me.cboOTReason.Location = New System.Drawing.Point(114, 77)
        Me.cboOTReason.Name = "cboOTReason"
        Me.cboOTReason.Size = New System.Drawing.Size(287, 24)
        Me.cboOTReason.TabIndex = 31
        '
        'lblOTReason
        '
        Me.lblOTReason.AutoSize = True
        Me.lblOTReason.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOTReason.Location = New System.Drawing.Point(36, 80)
        Me.lblOTReason.Name = "lblOTReason"
        Me.lblOTReason.Size = New System.Drawing.Size(62, 16)
        Me.lblOTReason.TabIndex = 32
        Me.lblOTReason.Text = "Reason *"
        '
        'epTimeDetails
        '
        Me.epTimeDetails.ContainerControl = Me
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.tssNew, Me.btnSave, Me.tssSave, Me.btnClose})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(599, 52)
        Me.TlStrip.TabIndex = 21
        '
        'btnNew
        '
        Me.btnNew.ForeColor = System.Drawing.Color.Black
        Me.btnNew.Image = My.Resources.Resources.New2022
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Magenta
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
        Me.btnSave.ForeColor = System.Drawing.Color.Black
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
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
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
        'utcTimeDetails
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance1.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance1.BorderColor = System.Drawing.Color.White
        Appearance1.ForeColor = System.Drawing.Color.White
        Me.utcTimeDetails.ActiveTabAppearance = Appearance1
        Me.utcTimeDetails.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance2.FontData.BoldAsString = "False"
        Appearance2.FontData.SizeInPoints = 10.0!
        Appearance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.utcTimeDetails.Appearance = Appearance2
        Appearance4.BackColor = System.Drawing.Color.White
        Me.utcTimeDetails.ClientAreaAppearance = Appearance4
        Me.utcTimeDetails.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcTimeDetails.Controls.Add(Me.UltraTabPageControl1)
        Me.utcTimeDetails.Controls.Add(Me.UltraTabPageControl2)
        Me.utcTimeDetails.Controls.Add(Me.UltraTabPageControl3)
        Me.utcTimeDetails.Controls.Add(Me.UltraTabPageControl4)
        Me.utcTimeDetails.Controls.Add(Me.UltraTabPageControl5)
        Me.utcTimeDetails.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Appearance5.ForeColor = System.Drawing.Color.Black
        Me.utcTimeDetails.HotTrackAppearance = Appearance5
        Me.utcTimeDetails.Location = New System.Drawing.Point(27, 90)
        Me.utcTimeDetails.Name = "utcTimeDetails"
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.ForeColor = System.Drawing.Color.Black
        Me.utcTimeDetails.SelectedTabAppearance = Appearance3
        Me.utcTimeDetails.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcTimeDetails.Size = New System.Drawing.Size(545, 455)
        Me.utcTimeDetails.Style = Infragistics.Win.UltraWinTabControl.UltraTabControlStyle.Excel2007Ribbon
        Appearance6.BackColor = System.Drawing.Color.White
        Me.utcTimeDetails.TabHeaderAreaAppearance = Appearance6
        Me.utcTimeDetails.TabIndex = 41
        Me.utcTimeDetails.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Me.utcTimeDetails.TabPadding = New System.Drawing.Size(10, 2)
        UltraTab1.FixedWidth = 100
        UltraTab1.Key = "General"
        UltraTab1.TabPage = Me.UltraTabPageControl1
        UltraTab1.Text = "General"
        UltraTab2.FixedWidth = 100
        UltraTab2.Key = "Link"
        UltraTab2.TabPage = Me.UltraTabPageControl2
        UltraTab2.Text = "Link"
        UltraTab2.Visible = False
        UltraTab3.FixedWidth = 120
        UltraTab3.Key = "Attachment"
        UltraTab3.TabPage = Me.UltraTabPageControl3
        UltraTab3.Text = "Attachment"
        UltraTab4.FixedWidth = 120
        UltraTab4.Key = "FTP"
        UltraTab4.TabPage = Me.UltraTabPageControl4
        UltraTab4.Text = "Attachment (S)"
        UltraTab5.FixedWidth = 100
        UltraTab5.Key = "OT"
        UltraTab5.TabPage = Me.UltraTabPageControl5
        UltraTab5.Text = "Over Time"
        Me.utcTimeDetails.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4, UltraTab5})
        Me.utcTimeDetails.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(543, 430)
        '
        'frmTimeDetails
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(599, 579)
        Me.ControlBox = False
        Me.Controls.Add(Me.TlStrip)
        Me.Controls.Add(Me.utcTimeDetails)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTimeDetails"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Time Details"
        Me.UltraTabPageControl1.ResumeLayout(False)
        Me.UltraTabPageControl1.PerformLayout()
        Me.cmsHrs.ResumeLayout(False)
        Me.UltraTabPageControl2.ResumeLayout(False)
        Me.cmsLink.ResumeLayout(False)
        CType(Me.grdTaskLink, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl3.ResumeLayout(False)
        Me.cmsAttachment.ResumeLayout(False)
        CType(Me.grdTskAtt, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl4.ResumeLayout(False)
        Me.cmsAttachmentS.ResumeLayout(False)
        CType(Me.grdFTP, System.ComponentModel.ISupportInitialize).EndInit()
        Me.UltraTabPageControl5.ResumeLayout(False)
        Me.UltraTabPageControl5.PerformLayout()
        CType(Me.epTimeDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.utcTimeDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcTimeDetails.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Private components As System.ComponentModel.IContainer
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btnHrs As System.Windows.Forms.Button
    Friend WithEvents cmsHrs As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmi30Min As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi1Hrs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi1Hr30Mins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi2Hrs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi2Hrs30Mins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi3Hrs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi3Hrs30Mins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi4Hrs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi4Hrs30Mins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi5Hrs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi5Hrs30Mins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi6Hrs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi6Hrs30Mins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi7Hrs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi7Hrs30Mins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi8Hrs As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmi8Hrs30Mins As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents lblFromTime As System.Windows.Forms.Label
    Friend WithEvents btnTask As System.Windows.Forms.Button
    Friend WithEvents lblSubTask As System.Windows.Forms.Label
    Friend WithEvents btnRefreshPRo As System.Windows.Forms.Button
    Friend WithEvents lblWork As System.Windows.Forms.Label
    Friend WithEvents btnSubTask As System.Windows.Forms.Button
    Friend WithEvents btnRefreshSub As System.Windows.Forms.Button
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents btnWork As System.Windows.Forms.Button
    Friend WithEvents lblToTime As System.Windows.Forms.Label
    Friend WithEvents btnRefreshWork As System.Windows.Forms.Button
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents btnrefreshTask As System.Windows.Forms.Button
    Friend WithEvents lblTask As System.Windows.Forms.Label
    Friend WithEvents btnProject As System.Windows.Forms.Button
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btnMnuTaskLink As System.Windows.Forms.Button
    Friend WithEvents cmsLink As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiLinkView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLinkAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiLinkDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnAddLink As System.Windows.Forms.Button
    Friend WithEvents lblLink As System.Windows.Forms.Label
    Friend WithEvents btnDeleteLink As System.Windows.Forms.Button
    Friend WithEvents btnView As System.Windows.Forms.Button
    Friend WithEvents UltraTabPageControl3 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btnMnuAttachment As System.Windows.Forms.Button
    Friend WithEvents cmsAttachment As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAttachmentView As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAttachmentAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAttachmentDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnAddAtt As System.Windows.Forms.Button
    Friend WithEvents lbltskAttachment As System.Windows.Forms.Label
    Friend WithEvents btnDelAtt As System.Windows.Forms.Button
    Friend WithEvents btnViewAtt As System.Windows.Forms.Button
    Friend WithEvents UltraTabPageControl4 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btnMnuAttachmentS As System.Windows.Forms.Button
    Friend WithEvents cmsAttachmentS As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiAttachmentSview As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAttachmentSadd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiAttachmentSdelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnAddFTP As System.Windows.Forms.Button
    Friend WithEvents lblFtp As System.Windows.Forms.Label
    Friend WithEvents btnDeleteFTP As System.Windows.Forms.Button
    Friend WithEvents btnViewFTP As System.Windows.Forms.Button
    Friend WithEvents UltraTabPageControl5 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btnRefOTRsn As System.Windows.Forms.Button
    Friend WithEvents btnAddOTReason As System.Windows.Forms.Button
    Friend WithEvents lblOtHrs As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblOTReason As System.Windows.Forms.Label
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssNew As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssSave As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ttTimeDetails As System.Windows.Forms.ToolTip
    Friend WithEvents utcTimeDetails As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
End Class
