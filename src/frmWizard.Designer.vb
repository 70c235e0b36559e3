Partial Class frmWizard
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmWizard))
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.tcTTWizard = New System.Windows.Forms.TabControl
        Me.tpIntroduction = New System.Windows.Forms.TabPage
        Me.lblInto2 = New System.Windows.Forms.Label
        Me.pnlLine = New System.Windows.Forms.Panel
        Me.lblIntro = New System.Windows.Forms.Label
        Me.btnIntroClose = New System.Windows.Forms.Button
        Me.btnNxtEmployee = New System.Windows.Forms.Button
        Me.tpLoginDetails = New System.Windows.Forms.TabPage
        Me.Panel12 = New System.Windows.Forms.Panel
        Me.btnNExtLogin = New System.Windows.Forms.Button
        Me.btnPreLogin = New System.Windows.Forms.Button
        Me.btnSkipLogin = New System.Windows.Forms.Button
        Me.txtReEnterPassword = New System.Windows.Forms.TextBox
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.txtLoginName = New System.Windows.Forms.TextBox
        Me.lblReEnterPassword = New System.Windows.Forms.Label
        Me.lblLoginPassword = New System.Windows.Forms.Label
        Me.lblLoginName = New System.Windows.Forms.Label
        Me.ufteLoginDetails = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.ugbLoginDetails = New Infragistics.Win.Misc.UltraGroupBox
        Me.pbLoginDetails = New System.Windows.Forms.PictureBox
        Me.Label18 = New System.Windows.Forms.Label
        Me.Label29 = New System.Windows.Forms.Label
        Me.Button18 = New System.Windows.Forms.Button
        Me.lblLoginDetails = New System.Windows.Forms.Label
        Me.Button19 = New System.Windows.Forms.Button
        Me.tpEmployee = New System.Windows.Forms.TabPage
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.lblEcomment = New System.Windows.Forms.Label
        Me.btnNextRM = New System.Windows.Forms.Button
        Me.ufteEmp = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblemp = New System.Windows.Forms.Label
        Me.pbEmp = New System.Windows.Forms.PictureBox
        Me.lblProDet = New System.Windows.Forms.Label
        Me.lblOrgange = New System.Windows.Forms.Label
        Me.btnIntro = New System.Windows.Forms.Button
        Me.lblEmployee = New System.Windows.Forms.Label
        Me.btnClose = New System.Windows.Forms.Button
        Me.txtEmployee = New System.Windows.Forms.TextBox
        Me.tpReportingManager = New System.Windows.Forms.TabPage
        Me.Panel2 = New System.Windows.Forms.Panel
        Me.btnNxtProject = New System.Windows.Forms.Button
        Me.lblRM = New System.Windows.Forms.Label
        Me.ufteRM = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.ugbRM = New Infragistics.Win.Misc.UltraGroupBox
        Me.pbRM = New System.Windows.Forms.PictureBox
        Me.lblRMM = New System.Windows.Forms.Label
        Me.lblRep = New System.Windows.Forms.Label
        Me.btnCloseEmp = New System.Windows.Forms.Button
        Me.cboRM = New System.Windows.Forms.ComboBox
        Me.btnPreEmp = New System.Windows.Forms.Button
        Me.tpProject = New System.Windows.Forms.TabPage
        Me.Panel3 = New System.Windows.Forms.Panel
        Me.lblNewLineProject = New System.Windows.Forms.Label
        Me.btnNxtTask = New System.Windows.Forms.Button
        Me.ufteProject = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.ugbPro = New Infragistics.Win.Misc.UltraGroupBox
        Me.pbProject = New System.Windows.Forms.PictureBox
        Me.lblProD = New System.Windows.Forms.Label
        Me.lblProjc = New System.Windows.Forms.Label
        Me.lblPro = New System.Windows.Forms.Label
        Me.lblProjectManager = New System.Windows.Forms.Label
        Me.cboProjectManager = New System.Windows.Forms.ComboBox
        Me.btnClosePro = New System.Windows.Forms.Button
        Me.txtProject = New System.Windows.Forms.TextBox
        Me.rbProject = New System.Windows.Forms.RadioButton
        Me.rbNoProject = New System.Windows.Forms.RadioButton
        Me.btnPreRM = New System.Windows.Forms.Button
        Me.tpTask = New System.Windows.Forms.TabPage
        Me.Panel4 = New System.Windows.Forms.Panel
        Me.lblNewLineTask = New System.Windows.Forms.Label
        Me.btnNxtExpense = New System.Windows.Forms.Button
        Me.ufteTask = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.ugbTask = New Infragistics.Win.Misc.UltraGroupBox
        Me.pbTask = New System.Windows.Forms.PictureBox
        Me.lblTskDet = New System.Windows.Forms.Label
        Me.lblt = New System.Windows.Forms.Label
        Me.lblTk = New System.Windows.Forms.Label
        Me.lbltsk = New System.Windows.Forms.Label
        Me.btnAddItemAll = New System.Windows.Forms.Button
        Me.btnAddItem = New System.Windows.Forms.Button
        Me.btnCloseTsk = New System.Windows.Forms.Button
        Me.cboTask = New System.Windows.Forms.ComboBox
        Me.btnPreProject = New System.Windows.Forms.Button
        Me.lstTask = New System.Windows.Forms.ListBox
        Me.txtTask = New System.Windows.Forms.TextBox
        Me.tpExpense = New System.Windows.Forms.TabPage
        Me.ufteExpense = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.Panel5 = New System.Windows.Forms.Panel
        Me.lblNewLineExpense = New System.Windows.Forms.Label
        Me.btnNextWeeklyOff = New System.Windows.Forms.Button
        Me.lblExpType = New System.Windows.Forms.Label
        Me.ugbExpense = New Infragistics.Win.Misc.UltraGroupBox
        Me.pbExpense = New System.Windows.Forms.PictureBox
        Me.lblExpDet = New System.Windows.Forms.Label
        Me.lblex = New System.Windows.Forms.Label
        Me.lblexp = New System.Windows.Forms.Label
        Me.btnAddItemAllExp = New System.Windows.Forms.Button
        Me.btnItemAddExp = New System.Windows.Forms.Button
        Me.btnCloseExpenseType = New System.Windows.Forms.Button
        Me.btnpreTask = New System.Windows.Forms.Button
        Me.lstExpenseType = New System.Windows.Forms.ListBox
        Me.txtExpenseType = New System.Windows.Forms.TextBox
        Me.tpWeeklyOff = New System.Windows.Forms.TabPage
        Me.Panel6 = New System.Windows.Forms.Panel
        Me.btnNxtLeave = New System.Windows.Forms.Button
        Me.lblSwo = New System.Windows.Forms.Label
        Me.ufteWeekOff = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.ugbWO = New Infragistics.Win.Misc.UltraGroupBox
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.lblOff = New System.Windows.Forms.Label
        Me.lblWee = New System.Windows.Forms.Label
        Me.btnCloseWO = New System.Windows.Forms.Button
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker
        Me.lblTo = New System.Windows.Forms.Label
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker
        Me.lblFromDate = New System.Windows.Forms.Label
        Me.chkSaturday = New System.Windows.Forms.CheckBox
        Me.chkFriday = New System.Windows.Forms.CheckBox
        Me.chkThursday = New System.Windows.Forms.CheckBox
        Me.chkWednesday = New System.Windows.Forms.CheckBox
        Me.chkTuesday = New System.Windows.Forms.CheckBox
        Me.chkMonday = New System.Windows.Forms.CheckBox
        Me.chkSunday = New System.Windows.Forms.CheckBox
        Me.btnPreExpense = New System.Windows.Forms.Button
        Me.tpLeave = New System.Windows.Forms.TabPage
        Me.Panel7 = New System.Windows.Forms.Panel
        Me.lblNewLineLeave = New System.Windows.Forms.Label
        Me.dtpEffectiveDate = New System.Windows.Forms.DateTimePicker
        Me.lblEffectiveDate = New System.Windows.Forms.Label
        Me.btnNxtOT = New System.Windows.Forms.Button
        Me.ufteLv = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.ugbLeave = New Infragistics.Win.Misc.UltraGroupBox
        Me.pbLeave = New System.Windows.Forms.PictureBox
        Me.lblLvDetails = New System.Windows.Forms.Label
        Me.lbllvTt = New System.Windows.Forms.Label
        Me.lbllv = New System.Windows.Forms.Label
        Me.txtLeave = New System.Windows.Forms.TextBox
        Me.btnLvClose = New System.Windows.Forms.Button
        Me.btnPreWO = New System.Windows.Forms.Button
        Me.tpOT = New System.Windows.Forms.TabPage
        Me.Panel8 = New System.Windows.Forms.Panel
        Me.btnNextBD = New System.Windows.Forms.Button
        Me.ufteOT = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.ugbOT = New Infragistics.Win.Misc.UltraGroupBox
        Me.pbOT = New System.Windows.Forms.PictureBox
        Me.lblOTOr = New System.Windows.Forms.Label
        Me.lblHot = New System.Windows.Forms.Label
        Me.lblOtReason = New System.Windows.Forms.Label
        Me.txtOTHours = New System.Windows.Forms.TextBox
        Me.btnCloseOT = New System.Windows.Forms.Button
        Me.txtOTReason = New System.Windows.Forms.TextBox
        Me.rbCOT = New System.Windows.Forms.RadioButton
        Me.rbNNCOT = New System.Windows.Forms.RadioButton
        Me.btnPreLeave = New System.Windows.Forms.Button
        Me.tpBDEntry = New System.Windows.Forms.TabPage
        Me.Panel9 = New System.Windows.Forms.Panel
        Me.btnNxtTU = New System.Windows.Forms.Button
        Me.ufteBDE = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.ugbBDE = New Infragistics.Win.Misc.UltraGroupBox
        Me.pbBDE = New System.Windows.Forms.PictureBox
        Me.lblde = New System.Windows.Forms.Label
        Me.lblbk = New System.Windows.Forms.Label
        Me.txtBDEntry = New System.Windows.Forms.TextBox
        Me.btnCloseBDE = New System.Windows.Forms.Button
        Me.lblAllowBDE = New System.Windows.Forms.Label
        Me.rbAllow = New System.Windows.Forms.RadioButton
        Me.rbDNAllow = New System.Windows.Forms.RadioButton
        Me.btnPreOT = New System.Windows.Forms.Button
        Me.tpDMS = New System.Windows.Forms.TabPage
        Me.Panel10 = New System.Windows.Forms.Panel
        Me.UltraFormattedTextEditor1 = New Infragistics.Win.FormattedLinkLabel.UltraFormattedTextEditor
        Me.btnNxtTnk = New System.Windows.Forms.Button
        Me.btnDMSSkip = New System.Windows.Forms.Button
        Me.btnPrevBDE = New System.Windows.Forms.Button
        Me.btnDMS = New System.Windows.Forms.Button
        Me.txtDMSPath = New System.Windows.Forms.TextBox
        Me.lblDmspath = New System.Windows.Forms.Label
        Me.ugbDMS = New Infragistics.Win.Misc.UltraGroupBox
        Me.pbDMS = New System.Windows.Forms.PictureBox
        Me.lblSettings = New System.Windows.Forms.Label
        Me.lblDMS = New System.Windows.Forms.Label
        Me.tpThankyou = New System.Windows.Forms.TabPage
        Me.Label1 = New System.Windows.Forms.Label
        Me.Panel11 = New System.Windows.Forms.Panel
        Me.btnCloseTnk = New System.Windows.Forms.Button
        Me.btnFinish = New System.Windows.Forms.Button
        Me.lblThankYou = New System.Windows.Forms.Label
        Me.btnPreBD = New System.Windows.Forms.Button
        Me.ttWizard = New System.Windows.Forms.ToolTip(Me.components)
        Me.ttToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.epwizard = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tcTTWizard.SuspendLayout()
        Me.tpIntroduction.SuspendLayout()
        Me.tpLoginDetails.SuspendLayout()
        CType(Me.ugbLoginDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbLoginDetails.SuspendLayout()
        CType(Me.pbLoginDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpEmployee.SuspendLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        CType(Me.pbEmp, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpReportingManager.SuspendLayout()
        CType(Me.ugbRM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbRM.SuspendLayout()
        CType(Me.pbRM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpProject.SuspendLayout()
        CType(Me.ugbPro, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbPro.SuspendLayout()
        CType(Me.pbProject, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpTask.SuspendLayout()
        CType(Me.ugbTask, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbTask.SuspendLayout()
        CType(Me.pbTask, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpExpense.SuspendLayout()
        CType(Me.ugbExpense, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbExpense.SuspendLayout()
        CType(Me.pbExpense, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpWeeklyOff.SuspendLayout()
        CType(Me.ugbWO, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbWO.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpLeave.SuspendLayout()
        CType(Me.ugbLeave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbLeave.SuspendLayout()
        CType(Me.pbLeave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpOT.SuspendLayout()
        CType(Me.ugbOT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbOT.SuspendLayout()
        CType(Me.pbOT, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpBDEntry.SuspendLayout()
        CType(Me.ugbBDE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbBDE.SuspendLayout()
        CType(Me.pbBDE, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpDMS.SuspendLayout()
        CType(Me.ugbDMS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDMS.SuspendLayout()
        CType(Me.pbDMS, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tpThankyou.SuspendLayout()
        CType(Me.epwizard, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tcTTWizard
        '
        Me.tcTTWizard.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.tcTTWizard.Appearance = System.Windows.Forms.TabAppearance.FlatButtons
        Me.tcTTWizard.Controls.Add(Me.tpIntroduction)
        Me.tcTTWizard.Controls.Add(Me.tpLoginDetails)
        Me.tcTTWizard.Controls.Add(Me.tpEmployee)
        Me.tcTTWizard.Controls.Add(Me.tpReportingManager)
        Me.tcTTWizard.Controls.Add(Me.tpProject)
        Me.tcTTWizard.Controls.Add(Me.tpTask)
        Me.tcTTWizard.Controls.Add(Me.tpExpense)
        Me.tcTTWizard.Controls.Add(Me.tpWeeklyOff)
        Me.tcTTWizard.Controls.Add(Me.tpLeave)
        Me.tcTTWizard.Controls.Add(Me.tpOT)
        Me.tcTTWizard.Controls.Add(Me.tpBDEntry)
        Me.tcTTWizard.Controls.Add(Me.tpDMS)
        Me.tcTTWizard.Controls.Add(Me.tpThankyou)
        Me.tcTTWizard.ItemSize = New System.Drawing.Size(71, 18)
        Me.tcTTWizard.Location = New System.Drawing.Point(15, 57)
        Me.tcTTWizard.Name = "tcTTWizard"
        Me.tcTTWizard.Padding = New System.Drawing.Point(0, 0)
        Me.tcTTWizard.SelectedIndex = 0
        Me.tcTTWizard.Size = New System.Drawing.Size(895, 618)
        Me.tcTTWizard.SizeMode = System.Windows.Forms.TabSizeMode.Fixed
        Me.tcTTWizard.TabIndex = 0
        '
        'tpIntroduction
        '
        Me.tpIntroduction.BackColor = System.Drawing.Color.White
        Me.tpIntroduction.BackgroundImage = My.Resources.Resources.wizard_main_2024
        Me.tpIntroduction.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tpIntroduction.Controls.Add(Me.lblInto2)
        Me.tpIntroduction.Controls.Add(Me.pnlLine)
        Me.tpIntroduction.Controls.Add(Me.lblIntro)
        Me.tpIntroduction.Controls.Add(Me.btnIntroClose)
        Me.tpIntroduction.Controls.Add(Me.btnNxtEmployee)
        Me.tpIntroduction.Location = New System.Drawing.Point(4, 22)
        Me.tpIntroduction.Name = "tpIntroduction"
        Me.tpIntroduction.Padding = New System.Windows.Forms.Padding(3)
        Me.tpIntroduction.Size = New System.Drawing.Size(887, 592)
        Me.tpIntroduction.TabIndex = 0
        Me.tpIntroduction.Text = "Introduction"
        Me.tpIntroduction.UseVisualStyleBackColor = True
        '
        'lblInto2
        '
        Me.lblInto2.AutoSize = True
        Me.lblInto2.BackColor = System.Drawing.Color.Transparent
        Me.lblInto2.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblInto2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblInto2.Location = New System.Drawing.Point(248, 450)
        Me.lblInto2.Name = "lblInto2"
        Me.lblInto2.Size = New System.Drawing.Size(393, 16)
        Me.lblInto2.TabIndex = 677
        Me.lblInto2.Text = "We strongly recommend you to follow each step carefully."
        Me.lblInto2.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'pnlLine
        '
        Me.pnlLine.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.pnlLine.Location = New System.Drawing.Point(1, 511)
        Me.pnlLine.Name = "pnlLine"
        Me.pnlLine.Size = New System.Drawing.Size(900, 4)
        Me.pnlLine.TabIndex = 676
        '
        'lblIntro
        '
        Me.lblIntro.AutoSize = True
        Me.lblIntro.BackColor = System.Drawing.Color.Transparent
        Me.lblIntro.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblIntro.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblIntro.Location = New System.Drawing.Point(201, 427)
        Me.lblIntro.Name = "lblIntro"
        Me.lblIntro.Size = New System.Drawing.Size(487, 16)
        Me.lblIntro.TabIndex = 27
        Me.lblIntro.Text = "This wizard will help you create basic master data for your organization."
        Me.lblIntro.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'btnIntroClose
        '
        Me.btnIntroClose.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnIntroClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnIntroClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnIntroClose.FlatAppearance.BorderSize = 0
        Me.btnIntroClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIntroClose.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnIntroClose.ForeColor = System.Drawing.Color.White
        Me.btnIntroClose.Image = My.Resources.Resources.Skip_2022
        Me.btnIntroClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnIntroClose.Location = New System.Drawing.Point(45, 531)
        Me.btnIntroClose.Name = "btnIntroClose"
        Me.btnIntroClose.Size = New System.Drawing.Size(84, 40)
        Me.btnIntroClose.TabIndex = 26
        Me.btnIntroClose.Text = "Skip"
        Me.btnIntroClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnIntroClose, "Skip Wizard")
        Me.btnIntroClose.UseVisualStyleBackColor = False
        '
        'btnNxtEmployee
        '
        Me.btnNxtEmployee.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnNxtEmployee.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnNxtEmployee.FlatAppearance.BorderSize = 0
        Me.btnNxtEmployee.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNxtEmployee.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnNxtEmployee.ForeColor = System.Drawing.Color.White
        Me.btnNxtEmployee.Image = My.Resources.Resources.Next_2022
        Me.btnNxtEmployee.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNxtEmployee.Location = New System.Drawing.Point(762, 530)
        Me.btnNxtEmployee.Name = "btnNxtEmployee"
        Me.btnNxtEmployee.Size = New System.Drawing.Size(80, 41)
        Me.btnNxtEmployee.TabIndex = 4
        Me.btnNxtEmployee.Text = "Next"
        Me.btnNxtEmployee.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.btnNxtEmployee, "Click Next to Continue")
        Me.btnNxtEmployee.UseVisualStyleBackColor = False
        '
        'tpLoginDetails
        '
        Me.tpLoginDetails.BackColor = System.Drawing.Color.White
        Me.tpLoginDetails.Controls.Add(Me.Panel12)
        Me.tpLoginDetails.Controls.Add(Me.btnNExtLogin)
        Me.tpLoginDetails.Controls.Add(Me.btnPreLogin)
        Me.tpLoginDetails.Controls.Add(Me.btnSkipLogin)
        Me.tpLoginDetails.Controls.Add(Me.txtReEnterPassword)
        Me.tpLoginDetails.Controls.Add(Me.txtPassword)
        Me.tpLoginDetails.Controls.Add(Me.txtLoginName)
        Me.tpLoginDetails.Controls.Add(Me.lblReEnterPassword)
        Me.tpLoginDetails.Controls.Add(Me.lblLoginPassword)
        Me.tpLoginDetails.Controls.Add(Me.lblLoginName)
        Me.tpLoginDetails.Controls.Add(Me.ufteLoginDetails)
        Me.tpLoginDetails.Controls.Add(Me.ugbLoginDetails)
        Me.tpLoginDetails.Location = New System.Drawing.Point(4, 22)
        Me.tpLoginDetails.Name = "tpLoginDetails"
        Me.tpLoginDetails.Padding = New System.Windows.Forms.Padding(3)
        Me.tpLoginDetails.Size = New System.Drawing.Size(887, 592)
        Me.tpLoginDetails.TabIndex = 12
        Me.tpLoginDetails.Text = "Login Details"
        Me.tpLoginDetails.UseVisualStyleBackColor = True
        '
        'Panel12
        '
        Me.Panel12.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.Panel12.Location = New System.Drawing.Point(-7, 511)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(900, 4)
        Me.Panel12.TabIndex = 708
        '
        'btnNExtLogin
        '
        Me.btnNExtLogin.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnNExtLogin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnNExtLogin.FlatAppearance.BorderSize = 0
        Me.btnNExtLogin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNExtLogin.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnNExtLogin.ForeColor = System.Drawing.Color.White
        Me.btnNExtLogin.Image = My.Resources.Resources.Next_2022
        Me.btnNExtLogin.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNExtLogin.Location = New System.Drawing.Point(762, 530)
        Me.btnNExtLogin.Name = "btnNExtLogin"
        Me.btnNExtLogin.Size = New System.Drawing.Size(80, 41)
        Me.btnNExtLogin.TabIndex = 707
        Me.btnNExtLogin.Text = "Next"
        Me.btnNExtLogin.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.btnNExtLogin, "Next")
        Me.btnNExtLogin.UseVisualStyleBackColor = False
        '
        'btnPreLogin
        '
        Me.btnPreLogin.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnPreLogin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPreLogin.FlatAppearance.BorderSize = 0
        Me.btnPreLogin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreLogin.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnPreLogin.ForeColor = System.Drawing.Color.White
        Me.btnPreLogin.Image = My.Resources.Resources.Previous_2022
        Me.btnPreLogin.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPreLogin.Location = New System.Drawing.Point(614, 530)
        Me.btnPreLogin.Name = "btnPreLogin"
        Me.btnPreLogin.Size = New System.Drawing.Size(120, 41)
        Me.btnPreLogin.TabIndex = 706
        Me.btnPreLogin.Text = "Previous"
        Me.btnPreLogin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnPreLogin, "Previous")
        Me.btnPreLogin.UseVisualStyleBackColor = False
        '
        'btnSkipLogin
        '
        Me.btnSkipLogin.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnSkipLogin.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnSkipLogin.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnSkipLogin.FlatAppearance.BorderSize = 0
        Me.btnSkipLogin.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSkipLogin.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnSkipLogin.ForeColor = System.Drawing.Color.White
        Me.btnSkipLogin.Image = My.Resources.Resources.Skip_2022
        Me.btnSkipLogin.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSkipLogin.Location = New System.Drawing.Point(45, 531)
        Me.btnSkipLogin.Name = "btnSkipLogin"
        Me.btnSkipLogin.Size = New System.Drawing.Size(84, 40)
        Me.btnSkipLogin.TabIndex = 705
        Me.btnSkipLogin.Text = "Skip"
        Me.btnSkipLogin.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnSkipLogin, "Skip Wizard")
        Me.btnSkipLogin.UseVisualStyleBackColor = False
        '
        'txtReEnterPassword
        '
        Me.txtReEnterPassword.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtReEnterPassword.BackColor = System.Drawing.Color.White
        Me.txtReEnterPassword.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReEnterPassword.ForeColor = System.Drawing.Color.Black
        Me.txtReEnterPassword.Location = New System.Drawing.Point(213, 287)
        Me.txtReEnterPassword.MaxLength = 10
        Me.txtReEnterPassword.Name = "txtReEnterPassword"
        Me.txtReEnterPassword.Size = New System.Drawing.Size(213, 23)
        Me.txtReEnterPassword.TabIndex = 701
        Me.txtReEnterPassword.UseSystemPasswordChar = True
        '
        'txtPassword
        '
        Me.txtPassword.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtPassword.BackColor = System.Drawing.Color.White
        Me.txtPassword.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtPassword.ForeColor = System.Drawing.Color.Black
        Me.txtPassword.Location = New System.Drawing.Point(213, 250)
        Me.txtPassword.MaxLength = 10
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(213, 23)
        Me.txtPassword.TabIndex = 700
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'txtLoginName
        '
        Me.txtLoginName.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.txtLoginName.BackColor = System.Drawing.Color.White
        Me.txtLoginName.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLoginName.ForeColor = System.Drawing.Color.Black
        Me.txtLoginName.Location = New System.Drawing.Point(213, 214)
        Me.txtLoginName.MaxLength = 10
        Me.txtLoginName.Name = "txtLoginName"
        Me.txtLoginName.Size = New System.Drawing.Size(213, 23)
        Me.txtLoginName.TabIndex = 699
        Me.txtLoginName.Text = "Admin"
        '
        'lblReEnterPassword
        '
        Me.lblReEnterPassword.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblReEnterPassword.AutoSize = True
        Me.lblReEnterPassword.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReEnterPassword.Location = New System.Drawing.Point(54, 292)
        Me.lblReEnterPassword.Name = "lblReEnterPassword"
        Me.lblReEnterPassword.Size = New System.Drawing.Size(144, 18)
        Me.lblReEnterPassword.TabIndex = 704
        Me.lblReEnterPassword.Text = "Confirm Password"
        '
        'lblLoginPassword
        '
        Me.lblLoginPassword.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblLoginPassword.AutoSize = True
        Me.lblLoginPassword.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoginPassword.Location = New System.Drawing.Point(54, 251)
        Me.lblLoginPassword.Name = "lblLoginPassword"
        Me.lblLoginPassword.Size = New System.Drawing.Size(80, 18)
        Me.lblLoginPassword.TabIndex = 703
        Me.lblLoginPassword.Text = "Password"
        '
        'lblLoginName
        '
        Me.lblLoginName.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblLoginName.AutoSize = True
        Me.lblLoginName.Font = New System.Drawing.Font("Verdana", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoginName.Location = New System.Drawing.Point(54, 214)
        Me.lblLoginName.Name = "lblLoginName"
        Me.lblLoginName.Size = New System.Drawing.Size(96, 18)
        Me.lblLoginName.TabIndex = 702
        Me.lblLoginName.Text = "Login Name"
        '
        'ufteLoginDetails
        '
        Me.ufteLoginDetails.Anchor = System.Windows.Forms.AnchorStyles.None
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance1.BorderColor = System.Drawing.Color.Gainsboro
        Appearance1.FontData.BoldAsString = "False"
        Appearance1.FontData.ItalicAsString = "False"
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.FontData.SizeInPoints = 8.25!
        Appearance1.FontData.StrikeoutAsString = "False"
        Appearance1.FontData.UnderlineAsString = "False"
        Me.ufteLoginDetails.Appearance = Appearance1
        Me.ufteLoginDetails.Location = New System.Drawing.Point(481, 85)
        Me.ufteLoginDetails.Name = "ufteLoginDetails"
        Me.ufteLoginDetails.ReadOnly = True
        Me.ufteLoginDetails.Size = New System.Drawing.Size(385, 364)
        Me.ufteLoginDetails.TabIndex = 698
        Me.ufteLoginDetails.Value = resources.GetString("ufteLoginDetails.Value")
        '
        'ugbLoginDetails
        '
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ugbLoginDetails.Appearance = Appearance2
        Me.ugbLoginDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.ugbLoginDetails.Controls.Add(Me.pbLoginDetails)
        Me.ugbLoginDetails.Controls.Add(Me.Label18)
        Me.ugbLoginDetails.Controls.Add(Me.Label29)
        Me.ugbLoginDetails.Controls.Add(Me.Button18)
        Me.ugbLoginDetails.Controls.Add(Me.lblLoginDetails)
        Me.ugbLoginDetails.Controls.Add(Me.Button19)
        Me.ugbLoginDetails.Dock = System.Windows.Forms.DockStyle.Top
        Me.ugbLoginDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbLoginDetails.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOutsideBorder
        Me.ugbLoginDetails.Location = New System.Drawing.Point(3, 3)
        Me.ugbLoginDetails.Name = "ugbLoginDetails"
        Me.ugbLoginDetails.Size = New System.Drawing.Size(881, 58)
        Me.ugbLoginDetails.TabIndex = 694
        '
        'pbLoginDetails
        '
        Me.pbLoginDetails.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.pbLoginDetails.BackColor = System.Drawing.Color.Transparent
        Me.pbLoginDetails.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbLoginDetails.Image = My.Resources.Resources.w2020_Admin
        Me.pbLoginDetails.Location = New System.Drawing.Point(823, 10)
        Me.pbLoginDetails.Name = "pbLoginDetails"
        Me.pbLoginDetails.Size = New System.Drawing.Size(40, 40)
        Me.pbLoginDetails.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbLoginDetails.TabIndex = 674
        Me.pbLoginDetails.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label18.Location = New System.Drawing.Point(281, 11)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(0, 32)
        Me.Label18.TabIndex = 669
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.Label29.Location = New System.Drawing.Point(811, 25)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(0, 18)
        Me.Label29.TabIndex = 663
        '
        'Button18
        '
        Me.Button18.BackColor = System.Drawing.Color.Transparent
        Me.Button18.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button18.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button18.FlatAppearance.BorderSize = 0
        Me.Button18.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button18.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button18.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button18.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button18.Location = New System.Drawing.Point(950, 20)
        Me.Button18.Name = "Button18"
        Me.Button18.Size = New System.Drawing.Size(30, 26)
        Me.Button18.TabIndex = 657
        Me.Button18.UseVisualStyleBackColor = False
        Me.Button18.Visible = False
        '
        'lblLoginDetails
        '
        Me.lblLoginDetails.AutoSize = True
        Me.lblLoginDetails.BackColor = System.Drawing.Color.Transparent
        Me.lblLoginDetails.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLoginDetails.ForeColor = System.Drawing.Color.White
        Me.lblLoginDetails.Location = New System.Drawing.Point(32, 12)
        Me.lblLoginDetails.Name = "lblLoginDetails"
        Me.lblLoginDetails.Size = New System.Drawing.Size(293, 32)
        Me.lblLoginDetails.TabIndex = 664
        Me.lblLoginDetails.Text = "Admin's login details"
        '
        'Button19
        '
        Me.Button19.BackColor = System.Drawing.Color.Transparent
        Me.Button19.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.Button19.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.Button19.FlatAppearance.BorderSize = 0
        Me.Button19.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.Button19.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.Button19.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.Button19.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button19.Location = New System.Drawing.Point(776, 20)
        Me.Button19.Name = "Button19"
        Me.Button19.Size = New System.Drawing.Size(30, 26)
        Me.Button19.TabIndex = 658
        Me.Button19.UseVisualStyleBackColor = False
        Me.Button19.Visible = False
        '
        'tpEmployee
        '
        Me.tpEmployee.BackColor = System.Drawing.Color.White
        Me.tpEmployee.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tpEmployee.Controls.Add(Me.Panel1)
        Me.tpEmployee.Controls.Add(Me.lblEcomment)
        Me.tpEmployee.Controls.Add(Me.btnNextRM)
        Me.tpEmployee.Controls.Add(Me.ufteEmp)
        Me.tpEmployee.Controls.Add(Me.ugbDetails)
        Me.tpEmployee.Controls.Add(Me.btnIntro)
        Me.tpEmployee.Controls.Add(Me.lblEmployee)
        Me.tpEmployee.Controls.Add(Me.btnClose)
        Me.tpEmployee.Controls.Add(Me.txtEmployee)
        Me.tpEmployee.Location = New System.Drawing.Point(4, 22)
        Me.tpEmployee.Name = "tpEmployee"
        Me.tpEmployee.Padding = New System.Windows.Forms.Padding(3)
        Me.tpEmployee.Size = New System.Drawing.Size(887, 592)
        Me.tpEmployee.TabIndex = 1
        Me.tpEmployee.Text = "Employee"
        Me.tpEmployee.UseVisualStyleBackColor = True
        '
        'Panel1
        '
        Me.Panel1.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.Panel1.Location = New System.Drawing.Point(-7, 511)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(900, 4)
        Me.Panel1.TabIndex = 677
        '
        'lblEcomment
        '
        Me.lblEcomment.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblEcomment.AutoSize = True
        Me.lblEcomment.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblEcomment.ForeColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblEcomment.Location = New System.Drawing.Point(241, 454)
        Me.lblEcomment.Name = "lblEcomment"
        Me.lblEcomment.Size = New System.Drawing.Size(215, 13)
        Me.lblEcomment.TabIndex = 674
        Me.lblEcomment.Text = "* Enter each employee in a new line"
        '
        'btnNextRM
        '
        Me.btnNextRM.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnNextRM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnNextRM.FlatAppearance.BorderSize = 0
        Me.btnNextRM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNextRM.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnNextRM.ForeColor = System.Drawing.Color.White
        Me.btnNextRM.Image = My.Resources.Resources.Next_2022
        Me.btnNextRM.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNextRM.Location = New System.Drawing.Point(763, 530)
        Me.btnNextRM.Name = "btnNextRM"
        Me.btnNextRM.Size = New System.Drawing.Size(80, 41)
        Me.btnNextRM.TabIndex = 668
        Me.btnNextRM.Text = "Next"
        Me.btnNextRM.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.btnNextRM, "Next")
        Me.btnNextRM.UseVisualStyleBackColor = False
        '
        'ufteEmp
        '
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance3.BorderColor = System.Drawing.Color.Gainsboro
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.FontData.ItalicAsString = "False"
        Appearance3.FontData.Name = "Tahoma"
        Appearance3.FontData.SizeInPoints = 8.25!
        Appearance3.FontData.StrikeoutAsString = "False"
        Appearance3.FontData.UnderlineAsString = "False"
        Me.ufteEmp.Appearance = Appearance3
        Me.ufteEmp.Location = New System.Drawing.Point(481, 102)
        Me.ufteEmp.Name = "ufteEmp"
        Me.ufteEmp.ReadOnly = True
        Me.ufteEmp.Size = New System.Drawing.Size(385, 347)
        Me.ufteEmp.TabIndex = 666
        Me.ufteEmp.Value = resources.GetString("ufteEmp.Value")
        '
        'ugbDetails
        '
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance4
        Me.ugbDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.ugbDetails.Controls.Add(Me.lblemp)
        Me.ugbDetails.Controls.Add(Me.pbEmp)
        Me.ugbDetails.Controls.Add(Me.lblProDet)
        Me.ugbDetails.Controls.Add(Me.lblOrgange)
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbDetails.HeaderAppearance = Appearance5
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbDetails.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOutsideBorder
        Me.ugbDetails.Location = New System.Drawing.Point(3, 3)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(881, 58)
        Me.ugbDetails.TabIndex = 665
        '
        'lblemp
        '
        Me.lblemp.AutoSize = True
        Me.lblemp.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblemp.ForeColor = System.Drawing.Color.White
        Me.lblemp.Location = New System.Drawing.Point(29, 11)
        Me.lblemp.Name = "lblemp"
        Me.lblemp.Size = New System.Drawing.Size(146, 32)
        Me.lblemp.TabIndex = 664
        Me.lblemp.Text = "Employee"
        '
        'pbEmp
        '
        Me.pbEmp.BackColor = System.Drawing.Color.Transparent
        Me.pbEmp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbEmp.Image = My.Resources.Resources.Employee_2018
        Me.pbEmp.Location = New System.Drawing.Point(823, 10)
        Me.pbEmp.Name = "pbEmp"
        Me.pbEmp.Size = New System.Drawing.Size(40, 40)
        Me.pbEmp.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbEmp.TabIndex = 673
        Me.pbEmp.TabStop = False
        '
        'lblProDet
        '
        Me.lblProDet.AutoSize = True
        Me.lblProDet.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProDet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblProDet.Location = New System.Drawing.Point(416, 11)
        Me.lblProDet.Name = "lblProDet"
        Me.lblProDet.Size = New System.Drawing.Size(107, 32)
        Me.lblProDet.TabIndex = 671
        Me.lblProDet.Text = "Details"
        Me.lblProDet.Visible = False
        '
        'lblOrgange
        '
        Me.lblOrgange.AutoSize = True
        Me.lblOrgange.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrgange.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblOrgange.Location = New System.Drawing.Point(150, 11)
        Me.lblOrgange.Name = "lblOrgange"
        Me.lblOrgange.Size = New System.Drawing.Size(0, 32)
        Me.lblOrgange.TabIndex = 669
        '
        'btnIntro
        '
        Me.btnIntro.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnIntro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnIntro.FlatAppearance.BorderSize = 0
        Me.btnIntro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnIntro.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnIntro.ForeColor = System.Drawing.Color.White
        Me.btnIntro.Image = My.Resources.Resources.Previous_2022
        Me.btnIntro.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnIntro.Location = New System.Drawing.Point(614, 530)
        Me.btnIntro.Name = "btnIntro"
        Me.btnIntro.Size = New System.Drawing.Size(120, 41)
        Me.btnIntro.TabIndex = 4
        Me.btnIntro.Text = "Previous"
        Me.btnIntro.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnIntro, "Previous")
        Me.btnIntro.UseVisualStyleBackColor = False
        '
        'lblEmployee
        '
        Me.lblEmployee.AutoSize = True
        Me.lblEmployee.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblEmployee.Location = New System.Drawing.Point(37, 78)
        Me.lblEmployee.Name = "lblEmployee"
        Me.lblEmployee.Size = New System.Drawing.Size(226, 18)
        Me.lblEmployee.TabIndex = 6
        Me.lblEmployee.Text = "Please enter Employee Name"
        '
        'btnClose
        '
        Me.btnClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnClose.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnClose.FlatAppearance.BorderSize = 0
        Me.btnClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClose.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnClose.ForeColor = System.Drawing.Color.White
        Me.btnClose.Image = My.Resources.Resources.Skip_2022
        Me.btnClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClose.Location = New System.Drawing.Point(45, 531)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(84, 40)
        Me.btnClose.TabIndex = 5
        Me.btnClose.Text = "Skip"
        Me.btnClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnClose, "Skip Wizard")
        Me.btnClose.UseVisualStyleBackColor = False
        '
        'txtEmployee
        '
        Me.txtEmployee.BackColor = System.Drawing.Color.White
        Me.txtEmployee.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEmployee.ForeColor = System.Drawing.Color.Black
        Me.txtEmployee.Location = New System.Drawing.Point(38, 102)
        Me.txtEmployee.Multiline = True
        Me.txtEmployee.Name = "txtEmployee"
        Me.txtEmployee.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtEmployee.Size = New System.Drawing.Size(422, 347)
        Me.txtEmployee.TabIndex = 1
        Me.ttToolTip.SetToolTip(Me.txtEmployee, "Press Enter to enter new line")
        '
        'tpReportingManager
        '
        Me.tpReportingManager.BackColor = System.Drawing.Color.White
        Me.tpReportingManager.Controls.Add(Me.Panel2)
        Me.tpReportingManager.Controls.Add(Me.btnNxtProject)
        Me.tpReportingManager.Controls.Add(Me.lblRM)
        Me.tpReportingManager.Controls.Add(Me.ufteRM)
        Me.tpReportingManager.Controls.Add(Me.ugbRM)
        Me.tpReportingManager.Controls.Add(Me.btnCloseEmp)
        Me.tpReportingManager.Controls.Add(Me.cboRM)
        Me.tpReportingManager.Controls.Add(Me.btnPreEmp)
        Me.tpReportingManager.Location = New System.Drawing.Point(4, 22)
        Me.tpReportingManager.Name = "tpReportingManager"
        Me.tpReportingManager.Size = New System.Drawing.Size(887, 592)
        Me.tpReportingManager.TabIndex = 2
        Me.tpReportingManager.Text = "Reporting Manager"
        Me.tpReportingManager.UseVisualStyleBackColor = True
        '
        'Panel2
        '
        Me.Panel2.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.Panel2.Location = New System.Drawing.Point(-7, 511)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(900, 4)
        Me.Panel2.TabIndex = 677
        '
        'btnNxtProject
        '
        Me.btnNxtProject.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnNxtProject.FlatAppearance.BorderSize = 0
        Me.btnNxtProject.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNxtProject.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnNxtProject.ForeColor = System.Drawing.Color.White
        Me.btnNxtProject.Image = My.Resources.Resources.Next_2022
        Me.btnNxtProject.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNxtProject.Location = New System.Drawing.Point(763, 530)
        Me.btnNxtProject.Name = "btnNxtProject"
        Me.btnNxtProject.Size = New System.Drawing.Size(80, 40)
        Me.btnNxtProject.TabIndex = 669
        Me.btnNxtProject.Text = "Next"
        Me.btnNxtProject.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.btnNxtProject, "Next")
        Me.btnNxtProject.UseVisualStyleBackColor = False
        '
        'lblRM
        '
        Me.lblRM.AutoSize = True
        Me.lblRM.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblRM.Location = New System.Drawing.Point(33, 101)
        Me.lblRM.Name = "lblRM"
        Me.lblRM.Size = New System.Drawing.Size(237, 18)
        Me.lblRM.TabIndex = 668
        Me.lblRM.Text = "Please select reporting manger"
        '
        'ufteRM
        '
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance6.BorderColor = System.Drawing.Color.Gainsboro
        Appearance6.FontData.BoldAsString = "False"
        Appearance6.FontData.ItalicAsString = "False"
        Appearance6.FontData.Name = "Tahoma"
        Appearance6.FontData.SizeInPoints = 8.25!
        Appearance6.FontData.StrikeoutAsString = "False"
        Appearance6.FontData.UnderlineAsString = "False"
        Me.ufteRM.Appearance = Appearance6
        Me.ufteRM.Location = New System.Drawing.Point(481, 102)
        Me.ufteRM.Name = "ufteRM"
        Me.ufteRM.ReadOnly = True
        Me.ufteRM.Size = New System.Drawing.Size(385, 347)
        Me.ufteRM.TabIndex = 667
        Me.ufteRM.Value = resources.GetString("ufteRM.Value")
        '
        'ugbRM
        '
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ugbRM.Appearance = Appearance7
        Me.ugbRM.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.ugbRM.Controls.Add(Me.pbRM)
        Me.ugbRM.Controls.Add(Me.lblRMM)
        Me.ugbRM.Controls.Add(Me.lblRep)
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbRM.HeaderAppearance = Appearance8
        Me.ugbRM.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbRM.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOutsideBorder
        Me.ugbRM.Location = New System.Drawing.Point(3, 3)
        Me.ugbRM.Name = "ugbRM"
        Me.ugbRM.Size = New System.Drawing.Size(881, 58)
        Me.ugbRM.TabIndex = 666
        '
        'pbRM
        '
        Me.pbRM.BackColor = System.Drawing.Color.Transparent
        Me.pbRM.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbRM.Image = My.Resources.Resources.RM2022
        Me.pbRM.Location = New System.Drawing.Point(823, 10)
        Me.pbRM.Name = "pbRM"
        Me.pbRM.Size = New System.Drawing.Size(40, 40)
        Me.pbRM.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbRM.TabIndex = 674
        Me.pbRM.TabStop = False
        '
        'lblRMM
        '
        Me.lblRMM.AutoSize = True
        Me.lblRMM.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRMM.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblRMM.Location = New System.Drawing.Point(370, 9)
        Me.lblRMM.Name = "lblRMM"
        Me.lblRMM.Size = New System.Drawing.Size(132, 32)
        Me.lblRMM.TabIndex = 670
        Me.lblRMM.Text = "Manager"
        Me.lblRMM.Visible = False
        '
        'lblRep
        '
        Me.lblRep.AutoSize = True
        Me.lblRep.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRep.ForeColor = System.Drawing.Color.White
        Me.lblRep.Location = New System.Drawing.Point(29, 9)
        Me.lblRep.Name = "lblRep"
        Me.lblRep.Size = New System.Drawing.Size(273, 32)
        Me.lblRep.TabIndex = 664
        Me.lblRep.Text = "Reporting Manager"
        '
        'btnCloseEmp
        '
        Me.btnCloseEmp.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnCloseEmp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnCloseEmp.FlatAppearance.BorderSize = 0
        Me.btnCloseEmp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCloseEmp.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnCloseEmp.ForeColor = System.Drawing.Color.White
        Me.btnCloseEmp.Image = My.Resources.Resources.Skip_2022
        Me.btnCloseEmp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCloseEmp.Location = New System.Drawing.Point(45, 531)
        Me.btnCloseEmp.Name = "btnCloseEmp"
        Me.btnCloseEmp.Size = New System.Drawing.Size(84, 40)
        Me.btnCloseEmp.TabIndex = 8
        Me.btnCloseEmp.Text = "Skip"
        Me.btnCloseEmp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnCloseEmp, "Skip Wizard")
        Me.btnCloseEmp.UseVisualStyleBackColor = False
        '
        'cboRM
        '
        Me.cboRM.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboRM.FormattingEnabled = True
        Me.cboRM.Location = New System.Drawing.Point(35, 128)
        Me.cboRM.Name = "cboRM"
        Me.cboRM.Size = New System.Drawing.Size(401, 24)
        Me.cboRM.TabIndex = 1
        '
        'btnPreEmp
        '
        Me.btnPreEmp.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnPreEmp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnPreEmp.FlatAppearance.BorderSize = 0
        Me.btnPreEmp.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreEmp.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnPreEmp.ForeColor = System.Drawing.Color.White
        Me.btnPreEmp.Image = My.Resources.Resources.Previous_2022
        Me.btnPreEmp.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPreEmp.Location = New System.Drawing.Point(614, 530)
        Me.btnPreEmp.Name = "btnPreEmp"
        Me.btnPreEmp.Size = New System.Drawing.Size(120, 40)
        Me.btnPreEmp.TabIndex = 7
        Me.btnPreEmp.Text = "Previous"
        Me.btnPreEmp.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnPreEmp, "Previous")
        Me.btnPreEmp.UseVisualStyleBackColor = False
        '
        'tpProject
        '
        Me.tpProject.BackColor = System.Drawing.Color.White
        Me.tpProject.Controls.Add(Me.Panel3)
        Me.tpProject.Controls.Add(Me.lblNewLineProject)
        Me.tpProject.Controls.Add(Me.btnNxtTask)
        Me.tpProject.Controls.Add(Me.ufteProject)
        Me.tpProject.Controls.Add(Me.ugbPro)
        Me.tpProject.Controls.Add(Me.lblPro)
        Me.tpProject.Controls.Add(Me.lblProjectManager)
        Me.tpProject.Controls.Add(Me.cboProjectManager)
        Me.tpProject.Controls.Add(Me.btnClosePro)
        Me.tpProject.Controls.Add(Me.txtProject)
        Me.tpProject.Controls.Add(Me.rbProject)
        Me.tpProject.Controls.Add(Me.rbNoProject)
        Me.tpProject.Controls.Add(Me.btnPreRM)
        Me.tpProject.Location = New System.Drawing.Point(4, 22)
        Me.tpProject.Name = "tpProject"
        Me.tpProject.Size = New System.Drawing.Size(887, 592)
        Me.tpProject.TabIndex = 3
        Me.tpProject.Text = "Project"
        Me.tpProject.UseVisualStyleBackColor = True
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.Panel3.Location = New System.Drawing.Point(-7, 511)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(900, 4)
        Me.Panel3.TabIndex = 677
        '
        'lblNewLineProject
        '
        Me.lblNewLineProject.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNewLineProject.AutoSize = True
        Me.lblNewLineProject.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblNewLineProject.ForeColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblNewLineProject.Location = New System.Drawing.Point(266, 452)
        Me.lblNewLineProject.Name = "lblNewLineProject"
        Me.lblNewLineProject.Size = New System.Drawing.Size(199, 13)
        Me.lblNewLineProject.TabIndex = 675
        Me.lblNewLineProject.Text = "* Enter each project in a new line"
        '
        'btnNxtTask
        '
        Me.btnNxtTask.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnNxtTask.FlatAppearance.BorderSize = 0
        Me.btnNxtTask.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNxtTask.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnNxtTask.ForeColor = System.Drawing.Color.White
        Me.btnNxtTask.Image = My.Resources.Resources.Next_2022
        Me.btnNxtTask.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNxtTask.Location = New System.Drawing.Point(763, 530)
        Me.btnNxtTask.Name = "btnNxtTask"
        Me.btnNxtTask.Size = New System.Drawing.Size(80, 40)
        Me.btnNxtTask.TabIndex = 670
        Me.btnNxtTask.Text = "Next"
        Me.btnNxtTask.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.btnNxtTask, "Next")
        Me.btnNxtTask.UseVisualStyleBackColor = False
        '
        'ufteProject
        '
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance9.BorderColor = System.Drawing.Color.Gainsboro
        Appearance9.FontData.BoldAsString = "False"
        Appearance9.FontData.ItalicAsString = "False"
        Appearance9.FontData.Name = "Tahoma"
        Appearance9.FontData.SizeInPoints = 8.25!
        Appearance9.FontData.StrikeoutAsString = "False"
        Appearance9.FontData.UnderlineAsString = "False"
        Me.ufteProject.Appearance = Appearance9
        Me.ufteProject.Location = New System.Drawing.Point(481, 102)
        Me.ufteProject.Name = "ufteProject"
        Me.ufteProject.ReadOnly = True
        Me.ufteProject.Size = New System.Drawing.Size(385, 347)
        Me.ufteProject.TabIndex = 668
        Me.ufteProject.Value = resources.GetString("ufteProject.Value")
        '
        'ugbPro
        '
        Appearance10.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ugbPro.Appearance = Appearance10
        Me.ugbPro.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.ugbPro.Controls.Add(Me.pbProject)
        Me.ugbPro.Controls.Add(Me.lblProD)
        Me.ugbPro.Controls.Add(Me.lblProjc)
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbPro.HeaderAppearance = Appearance11
        Me.ugbPro.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbPro.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOutsideBorder
        Me.ugbPro.Location = New System.Drawing.Point(3, 3)
        Me.ugbPro.Name = "ugbPro"
        Me.ugbPro.Size = New System.Drawing.Size(881, 58)
        Me.ugbPro.TabIndex = 667
        '
        'pbProject
        '
        Me.pbProject.BackColor = System.Drawing.Color.Transparent
        Me.pbProject.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbProject.Image = My.Resources.Resources.Project2022
        Me.pbProject.Location = New System.Drawing.Point(823, 10)
        Me.pbProject.Name = "pbProject"
        Me.pbProject.Size = New System.Drawing.Size(43, 43)
        Me.pbProject.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbProject.TabIndex = 674
        Me.pbProject.TabStop = False
        '
        'lblProD
        '
        Me.lblProD.AutoSize = True
        Me.lblProD.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProD.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblProD.Location = New System.Drawing.Point(138, 12)
        Me.lblProD.Name = "lblProD"
        Me.lblProD.Size = New System.Drawing.Size(107, 32)
        Me.lblProD.TabIndex = 671
        Me.lblProD.Text = "Details"
        Me.lblProD.Visible = False
        '
        'lblProjc
        '
        Me.lblProjc.AutoSize = True
        Me.lblProjc.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjc.ForeColor = System.Drawing.Color.White
        Me.lblProjc.Location = New System.Drawing.Point(29, 12)
        Me.lblProjc.Name = "lblProjc"
        Me.lblProjc.Size = New System.Drawing.Size(109, 32)
        Me.lblProjc.TabIndex = 664
        Me.lblProjc.Text = "Project"
        '
        'lblPro
        '
        Me.lblPro.AutoSize = True
        Me.lblPro.BackColor = System.Drawing.Color.Transparent
        Me.lblPro.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblPro.ForeColor = System.Drawing.Color.Black
        Me.lblPro.Location = New System.Drawing.Point(37, 194)
        Me.lblPro.Name = "lblPro"
        Me.lblPro.Size = New System.Drawing.Size(206, 18)
        Me.lblPro.TabIndex = 14
        Me.lblPro.Text = "Please enter Project Name" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        '
        'lblProjectManager
        '
        Me.lblProjectManager.AutoSize = True
        Me.lblProjectManager.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjectManager.Location = New System.Drawing.Point(37, 144)
        Me.lblProjectManager.Name = "lblProjectManager"
        Me.lblProjectManager.Size = New System.Drawing.Size(116, 16)
        Me.lblProjectManager.TabIndex = 13
        Me.lblProjectManager.Text = "Project Manager"
        '
        'cboProjectManager
        '
        Me.cboProjectManager.Enabled = False
        Me.cboProjectManager.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProjectManager.FormattingEnabled = True
        Me.cboProjectManager.Location = New System.Drawing.Point(163, 140)
        Me.cboProjectManager.Name = "cboProjectManager"
        Me.cboProjectManager.Size = New System.Drawing.Size(273, 24)
        Me.cboProjectManager.TabIndex = 12
        '
        'btnClosePro
        '
        Me.btnClosePro.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnClosePro.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnClosePro.FlatAppearance.BorderSize = 0
        Me.btnClosePro.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnClosePro.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnClosePro.ForeColor = System.Drawing.Color.White
        Me.btnClosePro.Image = My.Resources.Resources.Skip_2022
        Me.btnClosePro.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnClosePro.Location = New System.Drawing.Point(45, 531)
        Me.btnClosePro.Name = "btnClosePro"
        Me.btnClosePro.Size = New System.Drawing.Size(84, 40)
        Me.btnClosePro.TabIndex = 11
        Me.btnClosePro.Text = "Skip"
        Me.btnClosePro.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnClosePro, "Skip Wizard")
        Me.btnClosePro.UseVisualStyleBackColor = False
        '
        'txtProject
        '
        Me.txtProject.BackColor = System.Drawing.Color.White
        Me.txtProject.Enabled = False
        Me.txtProject.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProject.ForeColor = System.Drawing.Color.Black
        Me.txtProject.Location = New System.Drawing.Point(37, 220)
        Me.txtProject.Multiline = True
        Me.txtProject.Name = "txtProject"
        Me.txtProject.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtProject.Size = New System.Drawing.Size(395, 229)
        Me.txtProject.TabIndex = 2
        '
        'rbProject
        '
        Me.rbProject.AutoSize = True
        Me.rbProject.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbProject.Location = New System.Drawing.Point(37, 109)
        Me.rbProject.Name = "rbProject"
        Me.rbProject.Size = New System.Drawing.Size(119, 20)
        Me.rbProject.TabIndex = 1
        Me.rbProject.Text = "Define Project"
        Me.rbProject.UseVisualStyleBackColor = True
        '
        'rbNoProject
        '
        Me.rbNoProject.AutoSize = True
        Me.rbNoProject.Checked = True
        Me.rbNoProject.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbNoProject.Location = New System.Drawing.Point(37, 84)
        Me.rbNoProject.Name = "rbNoProject"
        Me.rbNoProject.Size = New System.Drawing.Size(95, 20)
        Me.rbNoProject.TabIndex = 0
        Me.rbNoProject.TabStop = True
        Me.rbNoProject.Text = "No Project"
        Me.rbNoProject.UseVisualStyleBackColor = True
        '
        'btnPreRM
        '
        Me.btnPreRM.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnPreRM.FlatAppearance.BorderSize = 0
        Me.btnPreRM.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreRM.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnPreRM.ForeColor = System.Drawing.Color.White
        Me.btnPreRM.Image = My.Resources.Resources.Previous_2022
        Me.btnPreRM.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPreRM.Location = New System.Drawing.Point(614, 530)
        Me.btnPreRM.Name = "btnPreRM"
        Me.btnPreRM.Size = New System.Drawing.Size(120, 40)
        Me.btnPreRM.TabIndex = 10
        Me.btnPreRM.Text = "Previous"
        Me.btnPreRM.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnPreRM, "Previous")
        Me.btnPreRM.UseVisualStyleBackColor = False
        '
        'tpTask
        '
        Me.tpTask.BackColor = System.Drawing.Color.White
        Me.tpTask.Controls.Add(Me.Panel4)
        Me.tpTask.Controls.Add(Me.lblNewLineTask)
        Me.tpTask.Controls.Add(Me.btnNxtExpense)
        Me.tpTask.Controls.Add(Me.ufteTask)
        Me.tpTask.Controls.Add(Me.ugbTask)
        Me.tpTask.Controls.Add(Me.lblTk)
        Me.tpTask.Controls.Add(Me.lbltsk)
        Me.tpTask.Controls.Add(Me.btnAddItemAll)
        Me.tpTask.Controls.Add(Me.btnAddItem)
        Me.tpTask.Controls.Add(Me.btnCloseTsk)
        Me.tpTask.Controls.Add(Me.cboTask)
        Me.tpTask.Controls.Add(Me.btnPreProject)
        Me.tpTask.Controls.Add(Me.lstTask)
        Me.tpTask.Controls.Add(Me.txtTask)
        Me.tpTask.Location = New System.Drawing.Point(4, 22)
        Me.tpTask.Name = "tpTask"
        Me.tpTask.Size = New System.Drawing.Size(887, 592)
        Me.tpTask.TabIndex = 4
        Me.tpTask.Text = "Task"
        Me.tpTask.UseVisualStyleBackColor = True
        '
        'Panel4
        '
        Me.Panel4.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.Panel4.Location = New System.Drawing.Point(-7, 511)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(900, 4)
        Me.Panel4.TabIndex = 677
        '
        'lblNewLineTask
        '
        Me.lblNewLineTask.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNewLineTask.AutoSize = True
        Me.lblNewLineTask.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblNewLineTask.ForeColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblNewLineTask.Location = New System.Drawing.Point(242, 453)
        Me.lblNewLineTask.Name = "lblNewLineTask"
        Me.lblNewLineTask.Size = New System.Drawing.Size(183, 13)
        Me.lblNewLineTask.TabIndex = 676
        Me.lblNewLineTask.Text = "* Enter each task in a new line"
        '
        'btnNxtExpense
        '
        Me.btnNxtExpense.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnNxtExpense.FlatAppearance.BorderSize = 0
        Me.btnNxtExpense.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNxtExpense.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnNxtExpense.ForeColor = System.Drawing.Color.White
        Me.btnNxtExpense.Image = My.Resources.Resources.Next_2022
        Me.btnNxtExpense.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNxtExpense.Location = New System.Drawing.Point(763, 530)
        Me.btnNxtExpense.Name = "btnNxtExpense"
        Me.btnNxtExpense.Size = New System.Drawing.Size(80, 40)
        Me.btnNxtExpense.TabIndex = 671
        Me.btnNxtExpense.Text = "Next"
        Me.btnNxtExpense.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.btnNxtExpense, "Next")
        Me.btnNxtExpense.UseVisualStyleBackColor = False
        '
        'ufteTask
        '
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance12.BorderColor = System.Drawing.Color.Gainsboro
        Appearance12.FontData.BoldAsString = "False"
        Appearance12.FontData.ItalicAsString = "False"
        Appearance12.FontData.Name = "Tahoma"
        Appearance12.FontData.SizeInPoints = 8.25!
        Appearance12.FontData.StrikeoutAsString = "False"
        Appearance12.FontData.UnderlineAsString = "False"
        Me.ufteTask.Appearance = Appearance12
        Me.ufteTask.Location = New System.Drawing.Point(481, 102)
        Me.ufteTask.Name = "ufteTask"
        Me.ufteTask.ReadOnly = True
        Me.ufteTask.Size = New System.Drawing.Size(385, 347)
        Me.ufteTask.TabIndex = 669
        Me.ufteTask.Value = resources.GetString("ufteTask.Value")
        '
        'ugbTask
        '
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ugbTask.Appearance = Appearance13
        Me.ugbTask.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.ugbTask.Controls.Add(Me.pbTask)
        Me.ugbTask.Controls.Add(Me.lblTskDet)
        Me.ugbTask.Controls.Add(Me.lblt)
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbTask.HeaderAppearance = Appearance14
        Me.ugbTask.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbTask.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOutsideBorder
        Me.ugbTask.Location = New System.Drawing.Point(3, 3)
        Me.ugbTask.Name = "ugbTask"
        Me.ugbTask.Size = New System.Drawing.Size(881, 58)
        Me.ugbTask.TabIndex = 668
        '
        'pbTask
        '
        Me.pbTask.BackColor = System.Drawing.Color.Transparent
        Me.pbTask.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbTask.Image = My.Resources.Resources.Task2022
        Me.pbTask.Location = New System.Drawing.Point(823, 10)
        Me.pbTask.Name = "pbTask"
        Me.pbTask.Size = New System.Drawing.Size(40, 40)
        Me.pbTask.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbTask.TabIndex = 674
        Me.pbTask.TabStop = False
        '
        'lblTskDet
        '
        Me.lblTskDet.AutoSize = True
        Me.lblTskDet.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTskDet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTskDet.Location = New System.Drawing.Point(474, 12)
        Me.lblTskDet.Name = "lblTskDet"
        Me.lblTskDet.Size = New System.Drawing.Size(107, 32)
        Me.lblTskDet.TabIndex = 671
        Me.lblTskDet.Text = "Details"
        Me.lblTskDet.Visible = False
        '
        'lblt
        '
        Me.lblt.AutoSize = True
        Me.lblt.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblt.ForeColor = System.Drawing.Color.White
        Me.lblt.Location = New System.Drawing.Point(24, 12)
        Me.lblt.Name = "lblt"
        Me.lblt.Size = New System.Drawing.Size(75, 32)
        Me.lblt.TabIndex = 664
        Me.lblt.Text = "Task"
        '
        'lblTk
        '
        Me.lblTk.AutoSize = True
        Me.lblTk.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblTk.Location = New System.Drawing.Point(37, 78)
        Me.lblTk.Name = "lblTk"
        Me.lblTk.Size = New System.Drawing.Size(236, 18)
        Me.lblTk.TabIndex = 23
        Me.lblTk.Text = "Please enter/select Task Name"
        '
        'lbltsk
        '
        Me.lbltsk.AutoSize = True
        Me.lbltsk.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltsk.ForeColor = System.Drawing.Color.Maroon
        Me.lbltsk.Location = New System.Drawing.Point(524, 159)
        Me.lbltsk.Name = "lbltsk"
        Me.lbltsk.Size = New System.Drawing.Size(180, 16)
        Me.lbltsk.TabIndex = 22
        Me.lbltsk.Text = "Select your business type" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10)
        Me.lbltsk.Visible = False
        '
        'btnAddItemAll
        '
        Me.btnAddItemAll.BackColor = System.Drawing.Color.Maroon
        Me.btnAddItemAll.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddItemAll.Location = New System.Drawing.Point(710, 177)
        Me.btnAddItemAll.Name = "btnAddItemAll"
        Me.btnAddItemAll.Size = New System.Drawing.Size(46, 30)
        Me.btnAddItemAll.TabIndex = 21
        Me.btnAddItemAll.Text = ">>"
        Me.btnAddItemAll.UseVisualStyleBackColor = False
        Me.btnAddItemAll.Visible = False
        '
        'btnAddItem
        '
        Me.btnAddItem.BackColor = System.Drawing.Color.Maroon
        Me.btnAddItem.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddItem.Location = New System.Drawing.Point(658, 181)
        Me.btnAddItem.Name = "btnAddItem"
        Me.btnAddItem.Size = New System.Drawing.Size(46, 30)
        Me.btnAddItem.TabIndex = 20
        Me.btnAddItem.Text = ">"
        Me.btnAddItem.UseVisualStyleBackColor = False
        Me.btnAddItem.Visible = False
        '
        'btnCloseTsk
        '
        Me.btnCloseTsk.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnCloseTsk.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnCloseTsk.FlatAppearance.BorderSize = 0
        Me.btnCloseTsk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCloseTsk.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnCloseTsk.ForeColor = System.Drawing.Color.White
        Me.btnCloseTsk.Image = My.Resources.Resources.Skip_2022
        Me.btnCloseTsk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCloseTsk.Location = New System.Drawing.Point(45, 531)
        Me.btnCloseTsk.Name = "btnCloseTsk"
        Me.btnCloseTsk.Size = New System.Drawing.Size(84, 40)
        Me.btnCloseTsk.TabIndex = 14
        Me.btnCloseTsk.Text = "Skip"
        Me.btnCloseTsk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnCloseTsk, "Skip Wizard")
        Me.btnCloseTsk.UseVisualStyleBackColor = False
        '
        'cboTask
        '
        Me.cboTask.BackColor = System.Drawing.Color.Maroon
        Me.cboTask.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboTask.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboTask.FormattingEnabled = True
        Me.cboTask.Items.AddRange(New Object() {"Software", "Graphic Designer", "Computer Hardware/Networking", "Training Institute"})
        Me.cboTask.Location = New System.Drawing.Point(524, 181)
        Me.cboTask.Name = "cboTask"
        Me.cboTask.Size = New System.Drawing.Size(110, 24)
        Me.cboTask.TabIndex = 5
        Me.cboTask.Visible = False
        '
        'btnPreProject
        '
        Me.btnPreProject.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnPreProject.FlatAppearance.BorderSize = 0
        Me.btnPreProject.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreProject.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnPreProject.ForeColor = System.Drawing.Color.White
        Me.btnPreProject.Image = My.Resources.Resources.Previous_2022
        Me.btnPreProject.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPreProject.Location = New System.Drawing.Point(614, 530)
        Me.btnPreProject.Name = "btnPreProject"
        Me.btnPreProject.Size = New System.Drawing.Size(120, 40)
        Me.btnPreProject.TabIndex = 13
        Me.btnPreProject.Text = "Previous"
        Me.btnPreProject.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnPreProject, "Previous")
        Me.btnPreProject.UseVisualStyleBackColor = False
        '
        'lstTask
        '
        Me.lstTask.BackColor = System.Drawing.Color.Maroon
        Me.lstTask.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTask.ForeColor = System.Drawing.Color.Black
        Me.lstTask.FormattingEnabled = True
        Me.lstTask.ItemHeight = 16
        Me.lstTask.Location = New System.Drawing.Point(524, 211)
        Me.lstTask.Name = "lstTask"
        Me.lstTask.ScrollAlwaysVisible = True
        Me.lstTask.Size = New System.Drawing.Size(110, 20)
        Me.lstTask.TabIndex = 4
        Me.lstTask.Visible = False
        '
        'txtTask
        '
        Me.txtTask.BackColor = System.Drawing.Color.White
        Me.txtTask.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtTask.Location = New System.Drawing.Point(37, 104)
        Me.txtTask.Multiline = True
        Me.txtTask.Name = "txtTask"
        Me.txtTask.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtTask.Size = New System.Drawing.Size(395, 345)
        Me.txtTask.TabIndex = 3
        Me.txtTask.Text = "General" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Lunch" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Meetin" & _
            "g" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Payment Follow up" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Per" & _
            "sonal Work" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Support"
        '
        'tpExpense
        '
        Me.tpExpense.BackColor = System.Drawing.Color.White
        Me.tpExpense.Controls.Add(Me.ufteExpense)
        Me.tpExpense.Controls.Add(Me.Panel5)
        Me.tpExpense.Controls.Add(Me.lblNewLineExpense)
        Me.tpExpense.Controls.Add(Me.btnNextWeeklyOff)
        Me.tpExpense.Controls.Add(Me.lblExpType)
        Me.tpExpense.Controls.Add(Me.ugbExpense)
        Me.tpExpense.Controls.Add(Me.lblexp)
        Me.tpExpense.Controls.Add(Me.btnAddItemAllExp)
        Me.tpExpense.Controls.Add(Me.btnItemAddExp)
        Me.tpExpense.Controls.Add(Me.btnCloseExpenseType)
        Me.tpExpense.Controls.Add(Me.btnpreTask)
        Me.tpExpense.Controls.Add(Me.lstExpenseType)
        Me.tpExpense.Controls.Add(Me.txtExpenseType)
        Me.tpExpense.Location = New System.Drawing.Point(4, 22)
        Me.tpExpense.Name = "tpExpense"
        Me.tpExpense.Size = New System.Drawing.Size(887, 592)
        Me.tpExpense.TabIndex = 5
        Me.tpExpense.Text = "Expense"
        Me.tpExpense.UseVisualStyleBackColor = True
        '
        'ufteExpense
        '
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance15.BorderColor = System.Drawing.Color.Gainsboro
        Appearance15.FontData.BoldAsString = "False"
        Appearance15.FontData.ItalicAsString = "False"
        Appearance15.FontData.Name = "Tahoma"
        Appearance15.FontData.SizeInPoints = 8.25!
        Appearance15.FontData.StrikeoutAsString = "False"
        Appearance15.FontData.UnderlineAsString = "False"
        Me.ufteExpense.Appearance = Appearance15
        Me.ufteExpense.Location = New System.Drawing.Point(481, 102)
        Me.ufteExpense.Name = "ufteExpense"
        Me.ufteExpense.ReadOnly = True
        Me.ufteExpense.Size = New System.Drawing.Size(385, 347)
        Me.ufteExpense.TabIndex = 670
        Me.ufteExpense.Value = resources.GetString("ufteExpense.Value")
        '
        'Panel5
        '
        Me.Panel5.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.Panel5.Location = New System.Drawing.Point(-7, 511)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(900, 4)
        Me.Panel5.TabIndex = 678
        '
        'lblNewLineExpense
        '
        Me.lblNewLineExpense.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNewLineExpense.AutoSize = True
        Me.lblNewLineExpense.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblNewLineExpense.ForeColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblNewLineExpense.Location = New System.Drawing.Point(228, 455)
        Me.lblNewLineExpense.Name = "lblNewLineExpense"
        Me.lblNewLineExpense.Size = New System.Drawing.Size(207, 13)
        Me.lblNewLineExpense.TabIndex = 677
        Me.lblNewLineExpense.Text = "* Enter each expense in a new line"
        '
        'btnNextWeeklyOff
        '
        Me.btnNextWeeklyOff.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnNextWeeklyOff.FlatAppearance.BorderSize = 0
        Me.btnNextWeeklyOff.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNextWeeklyOff.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnNextWeeklyOff.ForeColor = System.Drawing.Color.White
        Me.btnNextWeeklyOff.Image = My.Resources.Resources.Next_2022
        Me.btnNextWeeklyOff.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNextWeeklyOff.Location = New System.Drawing.Point(763, 530)
        Me.btnNextWeeklyOff.Name = "btnNextWeeklyOff"
        Me.btnNextWeeklyOff.Size = New System.Drawing.Size(80, 40)
        Me.btnNextWeeklyOff.TabIndex = 673
        Me.btnNextWeeklyOff.Text = "Next"
        Me.btnNextWeeklyOff.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.btnNextWeeklyOff, "Next")
        Me.btnNextWeeklyOff.UseVisualStyleBackColor = False
        '
        'lblExpType
        '
        Me.lblExpType.AutoSize = True
        Me.lblExpType.BackColor = System.Drawing.Color.Red
        Me.lblExpType.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblExpType.Location = New System.Drawing.Point(613, 161)
        Me.lblExpType.Name = "lblExpType"
        Me.lblExpType.Size = New System.Drawing.Size(204, 18)
        Me.lblExpType.TabIndex = 671
        Me.lblExpType.Text = "Sample Expense Category"
        Me.lblExpType.Visible = False
        '
        'ugbExpense
        '
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ugbExpense.Appearance = Appearance16
        Me.ugbExpense.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.ugbExpense.Controls.Add(Me.pbExpense)
        Me.ugbExpense.Controls.Add(Me.lblExpDet)
        Me.ugbExpense.Controls.Add(Me.lblex)
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbExpense.HeaderAppearance = Appearance17
        Me.ugbExpense.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbExpense.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOutsideBorder
        Me.ugbExpense.Location = New System.Drawing.Point(3, 3)
        Me.ugbExpense.Name = "ugbExpense"
        Me.ugbExpense.Size = New System.Drawing.Size(881, 58)
        Me.ugbExpense.TabIndex = 669
        '
        'pbExpense
        '
        Me.pbExpense.BackColor = System.Drawing.Color.Transparent
        Me.pbExpense.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.pbExpense.Image = My.Resources.Resources.expense2022
        Me.pbExpense.Location = New System.Drawing.Point(823, 10)
        Me.pbExpense.Name = "pbExpense"
        Me.pbExpense.Size = New System.Drawing.Size(40, 40)
        Me.pbExpense.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbExpense.TabIndex = 673
        Me.pbExpense.TabStop = False
        '
        'lblExpDet
        '
        Me.lblExpDet.AutoSize = True
        Me.lblExpDet.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblExpDet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblExpDet.Location = New System.Drawing.Point(146, 12)
        Me.lblExpDet.Name = "lblExpDet"
        Me.lblExpDet.Size = New System.Drawing.Size(107, 32)
        Me.lblExpDet.TabIndex = 671
        Me.lblExpDet.Text = "Details"
        Me.lblExpDet.Visible = False
        '
        'lblex
        '
        Me.lblex.AutoSize = True
        Me.lblex.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblex.ForeColor = System.Drawing.Color.White
        Me.lblex.Location = New System.Drawing.Point(24, 12)
        Me.lblex.Name = "lblex"
        Me.lblex.Size = New System.Drawing.Size(128, 32)
        Me.lblex.TabIndex = 664
        Me.lblex.Text = "Expense"
        '
        'lblexp
        '
        Me.lblexp.AutoSize = True
        Me.lblexp.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblexp.Location = New System.Drawing.Point(37, 78)
        Me.lblexp.Name = "lblexp"
        Me.lblexp.Size = New System.Drawing.Size(265, 18)
        Me.lblexp.TabIndex = 24
        Me.lblexp.Text = "Please enter/select Expense Name"
        '
        'btnAddItemAllExp
        '
        Me.btnAddItemAllExp.BackColor = System.Drawing.Color.Red
        Me.btnAddItemAllExp.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddItemAllExp.Location = New System.Drawing.Point(673, 258)
        Me.btnAddItemAllExp.Name = "btnAddItemAllExp"
        Me.btnAddItemAllExp.Size = New System.Drawing.Size(46, 30)
        Me.btnAddItemAllExp.TabIndex = 23
        Me.btnAddItemAllExp.Text = ">>"
        Me.btnAddItemAllExp.UseVisualStyleBackColor = False
        Me.btnAddItemAllExp.Visible = False
        '
        'btnItemAddExp
        '
        Me.btnItemAddExp.BackColor = System.Drawing.Color.Red
        Me.btnItemAddExp.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnItemAddExp.Location = New System.Drawing.Point(585, 258)
        Me.btnItemAddExp.Name = "btnItemAddExp"
        Me.btnItemAddExp.Size = New System.Drawing.Size(46, 30)
        Me.btnItemAddExp.TabIndex = 22
        Me.btnItemAddExp.Text = ">"
        Me.btnItemAddExp.UseVisualStyleBackColor = False
        Me.btnItemAddExp.Visible = False
        '
        'btnCloseExpenseType
        '
        Me.btnCloseExpenseType.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnCloseExpenseType.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnCloseExpenseType.FlatAppearance.BorderSize = 0
        Me.btnCloseExpenseType.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCloseExpenseType.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnCloseExpenseType.ForeColor = System.Drawing.Color.White
        Me.btnCloseExpenseType.Image = My.Resources.Resources.Skip_2022
        Me.btnCloseExpenseType.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCloseExpenseType.Location = New System.Drawing.Point(45, 531)
        Me.btnCloseExpenseType.Name = "btnCloseExpenseType"
        Me.btnCloseExpenseType.Size = New System.Drawing.Size(84, 40)
        Me.btnCloseExpenseType.TabIndex = 20
        Me.btnCloseExpenseType.Text = "Skip"
        Me.btnCloseExpenseType.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnCloseExpenseType, "Skip Wizard")
        Me.btnCloseExpenseType.UseVisualStyleBackColor = False
        '
        'btnpreTask
        '
        Me.btnpreTask.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnpreTask.FlatAppearance.BorderSize = 0
        Me.btnpreTask.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnpreTask.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnpreTask.ForeColor = System.Drawing.Color.White
        Me.btnpreTask.Location = New System.Drawing.Point(614, 530)
        Me.btnpreTask.Name = "btnpreTask"
        Me.btnpreTask.Size = New System.Drawing.Size(120, 40)
        Me.btnpreTask.TabIndex = 19
        Me.btnpreTask.Text = "Previous"
        Me.btnpreTask.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnpreTask, "Previous")
        Me.btnpreTask.UseVisualStyleBackColor = False
        '
        'lstExpenseType
        '
        Me.lstExpenseType.BackColor = System.Drawing.Color.Red
        Me.lstExpenseType.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstExpenseType.FormattingEnabled = True
        Me.lstExpenseType.ItemHeight = 16
        Me.lstExpenseType.Items.AddRange(New Object() {"Hotel", "Air Ticket", "Train Ticket"})
        Me.lstExpenseType.Location = New System.Drawing.Point(614, 183)
        Me.lstExpenseType.Name = "lstExpenseType"
        Me.lstExpenseType.ScrollAlwaysVisible = True
        Me.lstExpenseType.Size = New System.Drawing.Size(203, 36)
        Me.lstExpenseType.TabIndex = 16
        Me.lstExpenseType.Visible = False
        '
        'txtExpenseType
        '
        Me.txtExpenseType.BackColor = System.Drawing.Color.White
        Me.txtExpenseType.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtExpenseType.Location = New System.Drawing.Point(37, 104)
        Me.txtExpenseType.Multiline = True
        Me.txtExpenseType.Name = "txtExpenseType"
        Me.txtExpenseType.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtExpenseType.Size = New System.Drawing.Size(395, 345)
        Me.txtExpenseType.TabIndex = 15
        Me.txtExpenseType.Text = "Meal" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Taxi" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Hotel" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Air Ticket" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Tr" & _
            "ain Ticket"
        '
        'tpWeeklyOff
        '
        Me.tpWeeklyOff.BackColor = System.Drawing.Color.White
        Me.tpWeeklyOff.Controls.Add(Me.Panel6)
        Me.tpWeeklyOff.Controls.Add(Me.btnNxtLeave)
        Me.tpWeeklyOff.Controls.Add(Me.lblSwo)
        Me.tpWeeklyOff.Controls.Add(Me.ufteWeekOff)
        Me.tpWeeklyOff.Controls.Add(Me.ugbWO)
        Me.tpWeeklyOff.Controls.Add(Me.btnCloseWO)
        Me.tpWeeklyOff.Controls.Add(Me.dtpToDate)
        Me.tpWeeklyOff.Controls.Add(Me.lblTo)
        Me.tpWeeklyOff.Controls.Add(Me.dtpFromDate)
        Me.tpWeeklyOff.Controls.Add(Me.lblFromDate)
        Me.tpWeeklyOff.Controls.Add(Me.chkSaturday)
        Me.tpWeeklyOff.Controls.Add(Me.chkFriday)
        Me.tpWeeklyOff.Controls.Add(Me.chkThursday)
        Me.tpWeeklyOff.Controls.Add(Me.chkWednesday)
        Me.tpWeeklyOff.Controls.Add(Me.chkTuesday)
        Me.tpWeeklyOff.Controls.Add(Me.chkMonday)
        Me.tpWeeklyOff.Controls.Add(Me.chkSunday)
        Me.tpWeeklyOff.Controls.Add(Me.btnPreExpense)
        Me.tpWeeklyOff.Location = New System.Drawing.Point(4, 22)
        Me.tpWeeklyOff.Name = "tpWeeklyOff"
        Me.tpWeeklyOff.Size = New System.Drawing.Size(887, 592)
        Me.tpWeeklyOff.TabIndex = 6
        Me.tpWeeklyOff.Text = "Weekly Off"
        Me.tpWeeklyOff.UseVisualStyleBackColor = True
        '
        'Panel6
        '
        Me.Panel6.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.Panel6.Location = New System.Drawing.Point(-7, 511)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(900, 4)
        Me.Panel6.TabIndex = 677
        '
        'btnNxtLeave
        '
        Me.btnNxtLeave.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnNxtLeave.FlatAppearance.BorderSize = 0
        Me.btnNxtLeave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNxtLeave.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnNxtLeave.ForeColor = System.Drawing.Color.White
        Me.btnNxtLeave.Image = My.Resources.Resources.Next_2022
        Me.btnNxtLeave.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNxtLeave.Location = New System.Drawing.Point(762, 530)
        Me.btnNxtLeave.Name = "btnNxtLeave"
        Me.btnNxtLeave.Size = New System.Drawing.Size(80, 40)
        Me.btnNxtLeave.TabIndex = 674
        Me.btnNxtLeave.Text = "Next"
        Me.btnNxtLeave.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.btnNxtLeave, "Next")
        Me.btnNxtLeave.UseVisualStyleBackColor = False
        '
        'lblSwo
        '
        Me.lblSwo.AutoSize = True
        Me.lblSwo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSwo.Location = New System.Drawing.Point(30, 161)
        Me.lblSwo.Name = "lblSwo"
        Me.lblSwo.Size = New System.Drawing.Size(173, 16)
        Me.lblSwo.TabIndex = 672
        Me.lblSwo.Text = "Please select weekly off "
        '
        'ufteWeekOff
        '
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance18.BorderColor = System.Drawing.Color.Gainsboro
        Appearance18.FontData.BoldAsString = "False"
        Appearance18.FontData.ItalicAsString = "False"
        Appearance18.FontData.Name = "Tahoma"
        Appearance18.FontData.SizeInPoints = 8.25!
        Appearance18.FontData.StrikeoutAsString = "False"
        Appearance18.FontData.UnderlineAsString = "False"
        Me.ufteWeekOff.Appearance = Appearance18
        Me.ufteWeekOff.Location = New System.Drawing.Point(481, 102)
        Me.ufteWeekOff.Name = "ufteWeekOff"
        Me.ufteWeekOff.ReadOnly = True
        Me.ufteWeekOff.Size = New System.Drawing.Size(385, 347)
        Me.ufteWeekOff.TabIndex = 671
        Me.ufteWeekOff.Value = resources.GetString("ufteWeekOff.Value")
        '
        'ugbWO
        '
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ugbWO.Appearance = Appearance19
        Me.ugbWO.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.ugbWO.Controls.Add(Me.PictureBox2)
        Me.ugbWO.Controls.Add(Me.lblOff)
        Me.ugbWO.Controls.Add(Me.lblWee)
        Appearance20.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbWO.HeaderAppearance = Appearance20
        Me.ugbWO.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbWO.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOutsideBorder
        Me.ugbWO.Location = New System.Drawing.Point(3, 3)
        Me.ugbWO.Name = "ugbWO"
        Me.ugbWO.Size = New System.Drawing.Size(881, 58)
        Me.ugbWO.TabIndex = 670
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureBox2.Image = My.Resources.Resources.WeeklyOff2022
        Me.PictureBox2.Location = New System.Drawing.Point(823, 10)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(40, 40)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureBox2.TabIndex = 674
        Me.PictureBox2.TabStop = False
        '
        'lblOff
        '
        Me.lblOff.AutoSize = True
        Me.lblOff.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOff.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblOff.Location = New System.Drawing.Point(320, 9)
        Me.lblOff.Name = "lblOff"
        Me.lblOff.Size = New System.Drawing.Size(56, 32)
        Me.lblOff.TabIndex = 667
        Me.lblOff.Text = "Off"
        Me.lblOff.Visible = False
        '
        'lblWee
        '
        Me.lblWee.AutoSize = True
        Me.lblWee.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWee.ForeColor = System.Drawing.Color.White
        Me.lblWee.Location = New System.Drawing.Point(24, 9)
        Me.lblWee.Name = "lblWee"
        Me.lblWee.Size = New System.Drawing.Size(163, 32)
        Me.lblWee.TabIndex = 664
        Me.lblWee.Text = "Weekly Off"
        '
        'btnCloseWO
        '
        Me.btnCloseWO.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnCloseWO.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.btnCloseWO.FlatAppearance.BorderSize = 0
        Me.btnCloseWO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCloseWO.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnCloseWO.ForeColor = System.Drawing.Color.White
        Me.btnCloseWO.Image = My.Resources.Resources.Skip_2022
        Me.btnCloseWO.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCloseWO.Location = New System.Drawing.Point(45, 531)
        Me.btnCloseWO.Name = "btnCloseWO"
        Me.btnCloseWO.Size = New System.Drawing.Size(84, 40)
        Me.btnCloseWO.TabIndex = 25
        Me.btnCloseWO.Text = "Skip"
        Me.btnCloseWO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnCloseWO, "Skip Wizard")
        Me.btnCloseWO.UseVisualStyleBackColor = False
        '
        'dtpToDate
        '
        Me.dtpToDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToDate.Location = New System.Drawing.Point(288, 106)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.Size = New System.Drawing.Size(118, 23)
        Me.dtpToDate.TabIndex = 22
        Me.dtpToDate.Value = New Date(2013, 12, 31, 0, 0, 0, 0)
        '
        'lblTo
        '
        Me.lblTo.AutoSize = True
        Me.lblTo.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTo.Location = New System.Drawing.Point(257, 109)
        Me.lblTo.Name = "lblTo"
        Me.lblTo.Size = New System.Drawing.Size(24, 16)
        Me.lblTo.TabIndex = 21
        Me.lblTo.Text = "To"
        '
        'dtpFromDate
        '
        Me.dtpFromDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromDate.Location = New System.Drawing.Point(117, 106)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.Size = New System.Drawing.Size(120, 23)
        Me.dtpFromDate.TabIndex = 20
        Me.dtpFromDate.Value = New Date(2013, 1, 1, 0, 0, 0, 0)
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFromDate.Location = New System.Drawing.Point(28, 109)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(76, 16)
        Me.lblFromDate.TabIndex = 19
        Me.lblFromDate.Text = "From Date"
        '
        'chkSaturday
        '
        Me.chkSaturday.AutoSize = True
        Me.chkSaturday.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSaturday.Location = New System.Drawing.Point(33, 326)
        Me.chkSaturday.Name = "chkSaturday"
        Me.chkSaturday.Size = New System.Drawing.Size(87, 20)
        Me.chkSaturday.TabIndex = 6
        Me.chkSaturday.Text = "Saturday"
        Me.chkSaturday.UseVisualStyleBackColor = True
        '
        'chkFriday
        '
        Me.chkFriday.AutoSize = True
        Me.chkFriday.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkFriday.Location = New System.Drawing.Point(33, 302)
        Me.chkFriday.Name = "chkFriday"
        Me.chkFriday.Size = New System.Drawing.Size(67, 20)
        Me.chkFriday.TabIndex = 5
        Me.chkFriday.Text = "Friday"
        Me.chkFriday.UseVisualStyleBackColor = True
        '
        'chkThursday
        '
        Me.chkThursday.AutoSize = True
        Me.chkThursday.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkThursday.Location = New System.Drawing.Point(33, 278)
        Me.chkThursday.Name = "chkThursday"
        Me.chkThursday.Size = New System.Drawing.Size(88, 20)
        Me.chkThursday.TabIndex = 4
        Me.chkThursday.Text = "Thursday"
        Me.chkThursday.UseVisualStyleBackColor = True
        '
        'chkWednesday
        '
        Me.chkWednesday.AutoSize = True
        Me.chkWednesday.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkWednesday.Location = New System.Drawing.Point(33, 254)
        Me.chkWednesday.Name = "chkWednesday"
        Me.chkWednesday.Size = New System.Drawing.Size(102, 20)
        Me.chkWednesday.TabIndex = 3
        Me.chkWednesday.Text = "Wednesday"
        Me.chkWednesday.UseVisualStyleBackColor = True
        '
        'chkTuesday
        '
        Me.chkTuesday.AutoSize = True
        Me.chkTuesday.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkTuesday.Location = New System.Drawing.Point(33, 230)
        Me.chkTuesday.Name = "chkTuesday"
        Me.chkTuesday.Size = New System.Drawing.Size(82, 20)
        Me.chkTuesday.TabIndex = 2
        Me.chkTuesday.Text = "Tuesday"
        Me.chkTuesday.UseVisualStyleBackColor = True
        '
        'chkMonday
        '
        Me.chkMonday.AutoSize = True
        Me.chkMonday.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkMonday.Location = New System.Drawing.Point(33, 206)
        Me.chkMonday.Name = "chkMonday"
        Me.chkMonday.Size = New System.Drawing.Size(78, 20)
        Me.chkMonday.TabIndex = 1
        Me.chkMonday.Text = "Monday"
        Me.chkMonday.UseVisualStyleBackColor = True
        '
        'chkSunday
        '
        Me.chkSunday.AutoSize = True
        Me.chkSunday.Checked = True
        Me.chkSunday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSunday.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSunday.Location = New System.Drawing.Point(33, 182)
        Me.chkSunday.Name = "chkSunday"
        Me.chkSunday.Size = New System.Drawing.Size(76, 20)
        Me.chkSunday.TabIndex = 0
        Me.chkSunday.Text = "Sunday"
        Me.chkSunday.UseVisualStyleBackColor = True
        '
        'btnPreExpense
        '
        Me.btnPreExpense.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnPreExpense.FlatAppearance.BorderSize = 0
        Me.btnPreExpense.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreExpense.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnPreExpense.ForeColor = System.Drawing.Color.White
        Me.btnPreExpense.Image = My.Resources.Resources.Previous_2022
        Me.btnPreExpense.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPreExpense.Location = New System.Drawing.Point(614, 530)
        Me.btnPreExpense.Name = "btnPreExpense"
        Me.btnPreExpense.Size = New System.Drawing.Size(120, 40)
        Me.btnPreExpense.TabIndex = 24
        Me.btnPreExpense.Text = "Previous"
        Me.btnPreExpense.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnPreExpense, "Previous")
        Me.btnPreExpense.UseVisualStyleBackColor = False
        '
        'tpLeave
        '
        Me.tpLeave.BackColor = System.Drawing.Color.White
        Me.tpLeave.Controls.Add(Me.Panel7)
        Me.tpLeave.Controls.Add(Me.lblNewLineLeave)
        Me.tpLeave.Controls.Add(Me.dtpEffectiveDate)
        Me.tpLeave.Controls.Add(Me.lblEffectiveDate)
        Me.tpLeave.Controls.Add(Me.btnNxtOT)
        Me.tpLeave.Controls.Add(Me.ufteLv)
        Me.tpLeave.Controls.Add(Me.ugbLeave)
        Me.tpLeave.Controls.Add(Me.lbllv)
        Me.tpLeave.Controls.Add(Me.txtLeave)
        Me.tpLeave.Controls.Add(Me.btnLvClose)
        Me.tpLeave.Controls.Add(Me.btnPreWO)
        Me.tpLeave.Location = New System.Drawing.Point(4, 22)
        Me.tpLeave.Name = "tpLeave"
        Me.tpLeave.Size = New System.Drawing.Size(887, 592)
        Me.tpLeave.TabIndex = 7
        Me.tpLeave.Text = "Leave"
        Me.tpLeave.UseVisualStyleBackColor = True
        '
        'Panel7
        '
        Me.Panel7.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.Panel7.Location = New System.Drawing.Point(-7, 511)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(900, 4)
        Me.Panel7.TabIndex = 680
        '
        'lblNewLineLeave
        '
        Me.lblNewLineLeave.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.lblNewLineLeave.AutoSize = True
        Me.lblNewLineLeave.Font = New System.Drawing.Font("Verdana", 8.25!)
        Me.lblNewLineLeave.ForeColor = System.Drawing.Color.FromArgb(CType(CType(170, Byte), Integer), CType(CType(47, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.lblNewLineLeave.Location = New System.Drawing.Point(245, 456)
        Me.lblNewLineLeave.Name = "lblNewLineLeave"
        Me.lblNewLineLeave.Size = New System.Drawing.Size(193, 13)
        Me.lblNewLineLeave.TabIndex = 679
        Me.lblNewLineLeave.Text = "* Enter each Leave in a new line"
        '
        'dtpEffectiveDate
        '
        Me.dtpEffectiveDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpEffectiveDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpEffectiveDate.Location = New System.Drawing.Point(144, 92)
        Me.dtpEffectiveDate.Name = "dtpEffectiveDate"
        Me.dtpEffectiveDate.Size = New System.Drawing.Size(112, 23)
        Me.dtpEffectiveDate.TabIndex = 678
        '
        'lblEffectiveDate
        '
        Me.lblEffectiveDate.AutoSize = True
        Me.lblEffectiveDate.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEffectiveDate.Location = New System.Drawing.Point(34, 95)
        Me.lblEffectiveDate.Name = "lblEffectiveDate"
        Me.lblEffectiveDate.Size = New System.Drawing.Size(103, 16)
        Me.lblEffectiveDate.TabIndex = 676
        Me.lblEffectiveDate.Text = "Effective Date"
        '
        'btnNxtOT
        '
        Me.btnNxtOT.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnNxtOT.FlatAppearance.BorderSize = 0
        Me.btnNxtOT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNxtOT.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnNxtOT.ForeColor = System.Drawing.Color.White
        Me.btnNxtOT.Image = My.Resources.Resources.Next_2022
        Me.btnNxtOT.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNxtOT.Location = New System.Drawing.Point(763, 530)
        Me.btnNxtOT.Name = "btnNxtOT"
        Me.btnNxtOT.Size = New System.Drawing.Size(80, 40)
        Me.btnNxtOT.TabIndex = 675
        Me.btnNxtOT.Text = "Next"
        Me.btnNxtOT.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.btnNxtOT, "Next")
        Me.btnNxtOT.UseVisualStyleBackColor = False
        '
        'ufteLv
        '
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance21.BorderColor = System.Drawing.Color.Gainsboro
        Appearance21.FontData.BoldAsString = "False"
        Appearance21.FontData.ItalicAsString = "False"
        Appearance21.FontData.Name = "Tahoma"
        Appearance21.FontData.SizeInPoints = 8.25!
        Appearance21.FontData.StrikeoutAsString = "False"
        Appearance21.FontData.UnderlineAsString = "False"
        Me.ufteLv.Appearance = Appearance21
        Me.ufteLv.Location = New System.Drawing.Point(481, 102)
        Me.ufteLv.Name = "ufteLv"
        Me.ufteLv.ReadOnly = True
        Me.ufteLv.Size = New System.Drawing.Size(385, 347)
        Me.ufteLv.TabIndex = 672
        Me.ufteLv.Value = resources.GetString("ufteLv.Value")
        '
        'ugbLeave
        '
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ugbLeave.Appearance = Appearance22
        Me.ugbLeave.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.ugbLeave.Controls.Add(Me.pbLeave)
        Me.ugbLeave.Controls.Add(Me.lblLvDetails)
        Me.ugbLeave.Controls.Add(Me.lbllvTt)
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbLeave.HeaderAppearance = Appearance23
        Me.ugbLeave.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbLeave.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOutsideBorder
        Me.ugbLeave.Location = New System.Drawing.Point(3, 3)
        Me.ugbLeave.Name = "ugbLeave"
        Me.ugbLeave.Size = New System.Drawing.Size(881, 58)
        Me.ugbLeave.TabIndex = 671
        '
        'pbLeave
        '
        Me.pbLeave.BackColor = System.Drawing.Color.Transparent
        Me.pbLeave.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbLeave.Image = My.Resources.Resources.Leave2022
        Me.pbLeave.Location = New System.Drawing.Point(823, 10)
        Me.pbLeave.Name = "pbLeave"
        Me.pbLeave.Size = New System.Drawing.Size(40, 40)
        Me.pbLeave.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbLeave.TabIndex = 674
        Me.pbLeave.TabStop = False
        '
        'lblLvDetails
        '
        Me.lblLvDetails.AutoSize = True
        Me.lblLvDetails.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLvDetails.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblLvDetails.Location = New System.Drawing.Point(115, 9)
        Me.lblLvDetails.Name = "lblLvDetails"
        Me.lblLvDetails.Size = New System.Drawing.Size(107, 32)
        Me.lblLvDetails.TabIndex = 671
        Me.lblLvDetails.Text = "Details"
        Me.lblLvDetails.Visible = False
        '
        'lbllvTt
        '
        Me.lbllvTt.AutoSize = True
        Me.lbllvTt.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllvTt.ForeColor = System.Drawing.Color.White
        Me.lbllvTt.Location = New System.Drawing.Point(29, 9)
        Me.lbllvTt.Name = "lbllvTt"
        Me.lbllvTt.Size = New System.Drawing.Size(94, 32)
        Me.lbllvTt.TabIndex = 664
        Me.lbllvTt.Text = "Leave"
        '
        'lbllv
        '
        Me.lbllv.AutoSize = True
        Me.lbllv.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lbllv.Location = New System.Drawing.Point(34, 138)
        Me.lbllv.Name = "lbllv"
        Me.lbllv.Size = New System.Drawing.Size(188, 18)
        Me.lbllv.TabIndex = 31
        Me.lbllv.Text = "Please enter Leave Type"
        '
        'txtLeave
        '
        Me.txtLeave.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtLeave.Location = New System.Drawing.Point(34, 160)
        Me.txtLeave.Multiline = True
        Me.txtLeave.Name = "txtLeave"
        Me.txtLeave.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtLeave.Size = New System.Drawing.Size(404, 293)
        Me.txtLeave.TabIndex = 29
        Me.txtLeave.Text = "Sick Leave,10" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Privilege Leave,20" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Casual Le" & _
            "ave,30" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Compensatory Off,10"
        '
        'btnLvClose
        '
        Me.btnLvClose.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnLvClose.FlatAppearance.BorderSize = 0
        Me.btnLvClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnLvClose.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnLvClose.ForeColor = System.Drawing.Color.White
        Me.btnLvClose.Image = My.Resources.Resources.Skip_2022
        Me.btnLvClose.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnLvClose.Location = New System.Drawing.Point(45, 531)
        Me.btnLvClose.Name = "btnLvClose"
        Me.btnLvClose.Size = New System.Drawing.Size(84, 40)
        Me.btnLvClose.TabIndex = 28
        Me.btnLvClose.Text = "Skip"
        Me.btnLvClose.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnLvClose, "Skip Wizard")
        Me.btnLvClose.UseVisualStyleBackColor = False
        '
        'btnPreWO
        '
        Me.btnPreWO.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnPreWO.FlatAppearance.BorderSize = 0
        Me.btnPreWO.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreWO.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnPreWO.ForeColor = System.Drawing.Color.White
        Me.btnPreWO.Image = My.Resources.Resources.Previous_2022
        Me.btnPreWO.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPreWO.Location = New System.Drawing.Point(614, 530)
        Me.btnPreWO.Name = "btnPreWO"
        Me.btnPreWO.Size = New System.Drawing.Size(120, 40)
        Me.btnPreWO.TabIndex = 27
        Me.btnPreWO.Text = "Previous"
        Me.btnPreWO.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnPreWO, "Previous")
        Me.btnPreWO.UseVisualStyleBackColor = False
        '
        'tpOT
        '
        Me.tpOT.BackColor = System.Drawing.Color.White
        Me.tpOT.Controls.Add(Me.Panel8)
        Me.tpOT.Controls.Add(Me.btnNextBD)
        Me.tpOT.Controls.Add(Me.ufteOT)
        Me.tpOT.Controls.Add(Me.ugbOT)
        Me.tpOT.Controls.Add(Me.lblOtReason)
        Me.tpOT.Controls.Add(Me.txtOTHours)
        Me.tpOT.Controls.Add(Me.btnCloseOT)
        Me.tpOT.Controls.Add(Me.txtOTReason)
        Me.tpOT.Controls.Add(Me.rbCOT)
        Me.tpOT.Controls.Add(Me.rbNNCOT)
        Me.tpOT.Controls.Add(Me.btnPreLeave)
        Me.tpOT.Location = New System.Drawing.Point(4, 22)
        Me.tpOT.Name = "tpOT"
        Me.tpOT.Size = New System.Drawing.Size(887, 592)
        Me.tpOT.TabIndex = 8
        Me.tpOT.Text = "OT"
        Me.tpOT.UseVisualStyleBackColor = True
        '
        'Panel8
        '
        Me.Panel8.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.Panel8.Location = New System.Drawing.Point(-7, 511)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(900, 4)
        Me.Panel8.TabIndex = 677
        '
        'btnNextBD
        '
        Me.btnNextBD.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnNextBD.FlatAppearance.BorderSize = 0
        Me.btnNextBD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNextBD.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnNextBD.ForeColor = System.Drawing.Color.White
        Me.btnNextBD.Image = My.Resources.Resources.Next_2022
        Me.btnNextBD.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNextBD.Location = New System.Drawing.Point(763, 530)
        Me.btnNextBD.Name = "btnNextBD"
        Me.btnNextBD.Size = New System.Drawing.Size(80, 40)
        Me.btnNextBD.TabIndex = 676
        Me.btnNextBD.Text = "Next"
        Me.btnNextBD.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.btnNextBD, "Next")
        Me.btnNextBD.UseVisualStyleBackColor = False
        '
        'ufteOT
        '
        Appearance24.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance24.BorderColor = System.Drawing.Color.Gainsboro
        Appearance24.FontData.BoldAsString = "False"
        Appearance24.FontData.ItalicAsString = "False"
        Appearance24.FontData.Name = "Tahoma"
        Appearance24.FontData.SizeInPoints = 8.25!
        Appearance24.FontData.StrikeoutAsString = "False"
        Appearance24.FontData.UnderlineAsString = "False"
        Me.ufteOT.Appearance = Appearance24
        Me.ufteOT.Location = New System.Drawing.Point(481, 102)
        Me.ufteOT.Name = "ufteOT"
        Me.ufteOT.ReadOnly = True
        Me.ufteOT.Size = New System.Drawing.Size(385, 347)
        Me.ufteOT.TabIndex = 673
        Me.ufteOT.Value = resources.GetString("ufteOT.Value")
        '
        'ugbOT
        '
        Me.ugbOT.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ugbOT.Appearance = Appearance25
        Me.ugbOT.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.ugbOT.Controls.Add(Me.pbOT)
        Me.ugbOT.Controls.Add(Me.lblOTOr)
        Me.ugbOT.Controls.Add(Me.lblHot)
        Appearance26.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbOT.HeaderAppearance = Appearance26
        Me.ugbOT.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbOT.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOutsideBorder
        Me.ugbOT.Location = New System.Drawing.Point(1, 1)
        Me.ugbOT.Name = "ugbOT"
        Me.ugbOT.Size = New System.Drawing.Size(886, 58)
        Me.ugbOT.TabIndex = 672
        '
        'pbOT
        '
        Me.pbOT.BackColor = System.Drawing.Color.Transparent
        Me.pbOT.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbOT.Image = My.Resources.Resources.overtime2022
        Me.pbOT.Location = New System.Drawing.Point(823, 10)
        Me.pbOT.Name = "pbOT"
        Me.pbOT.Size = New System.Drawing.Size(40, 40)
        Me.pbOT.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbOT.TabIndex = 674
        Me.pbOT.TabStop = False
        '
        'lblOTOr
        '
        Me.lblOTOr.AutoSize = True
        Me.lblOTOr.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOTOr.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblOTOr.Location = New System.Drawing.Point(160, 12)
        Me.lblOTOr.Name = "lblOTOr"
        Me.lblOTOr.Size = New System.Drawing.Size(107, 32)
        Me.lblOTOr.TabIndex = 671
        Me.lblOTOr.Text = "Details"
        Me.lblOTOr.Visible = False
        '
        'lblHot
        '
        Me.lblHot.AutoSize = True
        Me.lblHot.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHot.ForeColor = System.Drawing.Color.White
        Me.lblHot.Location = New System.Drawing.Point(24, 12)
        Me.lblHot.Name = "lblHot"
        Me.lblHot.Size = New System.Drawing.Size(140, 32)
        Me.lblHot.TabIndex = 664
        Me.lblHot.Text = "Overtime"
        '
        'lblOtReason
        '
        Me.lblOtReason.AutoSize = True
        Me.lblOtReason.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblOtReason.Location = New System.Drawing.Point(27, 169)
        Me.lblOtReason.Name = "lblOtReason"
        Me.lblOtReason.Size = New System.Drawing.Size(145, 18)
        Me.lblOtReason.TabIndex = 20
        Me.lblOtReason.Text = "Over Time Reason"
        '
        'txtOTHours
        '
        Me.txtOTHours.Enabled = False
        Me.txtOTHours.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOTHours.Location = New System.Drawing.Point(248, 123)
        Me.txtOTHours.MaxLength = 2
        Me.txtOTHours.Name = "txtOTHours"
        Me.txtOTHours.Size = New System.Drawing.Size(84, 23)
        Me.txtOTHours.TabIndex = 19
        Me.txtOTHours.Text = "8"
        '
        'btnCloseOT
        '
        Me.btnCloseOT.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnCloseOT.FlatAppearance.BorderSize = 0
        Me.btnCloseOT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCloseOT.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnCloseOT.ForeColor = System.Drawing.Color.White
        Me.btnCloseOT.Image = My.Resources.Resources.Skip_2022
        Me.btnCloseOT.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCloseOT.Location = New System.Drawing.Point(45, 531)
        Me.btnCloseOT.Name = "btnCloseOT"
        Me.btnCloseOT.Size = New System.Drawing.Size(84, 40)
        Me.btnCloseOT.TabIndex = 18
        Me.btnCloseOT.Text = "Skip"
        Me.btnCloseOT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnCloseOT, "Skip Wizard")
        Me.btnCloseOT.UseVisualStyleBackColor = False
        '
        'txtOTReason
        '
        Me.txtOTReason.Enabled = False
        Me.txtOTReason.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtOTReason.Location = New System.Drawing.Point(28, 191)
        Me.txtOTReason.Multiline = True
        Me.txtOTReason.Name = "txtOTReason"
        Me.txtOTReason.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtOTReason.Size = New System.Drawing.Size(393, 258)
        Me.txtOTReason.TabIndex = 14
        Me.txtOTReason.Text = "Behind schedule" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Helping friend" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Month end dea" & _
            "d line"
        '
        'rbCOT
        '
        Me.rbCOT.AutoSize = True
        Me.rbCOT.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbCOT.Location = New System.Drawing.Point(28, 124)
        Me.rbCOT.Name = "rbCOT"
        Me.rbCOT.Size = New System.Drawing.Size(212, 20)
        Me.rbCOT.TabIndex = 13
        Me.rbCOT.Text = "Capture Over Time after hrs"
        Me.rbCOT.UseVisualStyleBackColor = True
        '
        'rbNNCOT
        '
        Me.rbNNCOT.AutoSize = True
        Me.rbNNCOT.Checked = True
        Me.rbNNCOT.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbNNCOT.Location = New System.Drawing.Point(28, 96)
        Me.rbNNCOT.Name = "rbNNCOT"
        Me.rbNNCOT.Size = New System.Drawing.Size(349, 20)
        Me.rbNNCOT.TabIndex = 12
        Me.rbNNCOT.TabStop = True
        Me.rbNNCOT.Text = "Need not capture Over Time (Base line = 24 hrs)"
        Me.rbNNCOT.UseVisualStyleBackColor = True
        '
        'btnPreLeave
        '
        Me.btnPreLeave.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnPreLeave.FlatAppearance.BorderSize = 0
        Me.btnPreLeave.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreLeave.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnPreLeave.ForeColor = System.Drawing.Color.White
        Me.btnPreLeave.Image = My.Resources.Resources.Previous_2022
        Me.btnPreLeave.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPreLeave.Location = New System.Drawing.Point(614, 530)
        Me.btnPreLeave.Name = "btnPreLeave"
        Me.btnPreLeave.Size = New System.Drawing.Size(120, 40)
        Me.btnPreLeave.TabIndex = 17
        Me.btnPreLeave.Text = "Previous"
        Me.btnPreLeave.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnPreLeave, "Previous")
        Me.btnPreLeave.UseVisualStyleBackColor = False
        '
        'tpBDEntry
        '
        Me.tpBDEntry.BackColor = System.Drawing.Color.White
        Me.tpBDEntry.Controls.Add(Me.Panel9)
        Me.tpBDEntry.Controls.Add(Me.btnNxtTU)
        Me.tpBDEntry.Controls.Add(Me.ufteBDE)
        Me.tpBDEntry.Controls.Add(Me.ugbBDE)
        Me.tpBDEntry.Controls.Add(Me.txtBDEntry)
        Me.tpBDEntry.Controls.Add(Me.btnCloseBDE)
        Me.tpBDEntry.Controls.Add(Me.lblAllowBDE)
        Me.tpBDEntry.Controls.Add(Me.rbAllow)
        Me.tpBDEntry.Controls.Add(Me.rbDNAllow)
        Me.tpBDEntry.Controls.Add(Me.btnPreOT)
        Me.tpBDEntry.Location = New System.Drawing.Point(4, 22)
        Me.tpBDEntry.Name = "tpBDEntry"
        Me.tpBDEntry.Size = New System.Drawing.Size(887, 592)
        Me.tpBDEntry.TabIndex = 9
        Me.tpBDEntry.Text = "Back Dated Entry"
        Me.tpBDEntry.UseVisualStyleBackColor = True
        '
        'Panel9
        '
        Me.Panel9.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.Panel9.Location = New System.Drawing.Point(-7, 511)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(900, 4)
        Me.Panel9.TabIndex = 678
        '
        'btnNxtTU
        '
        Me.btnNxtTU.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnNxtTU.FlatAppearance.BorderSize = 0
        Me.btnNxtTU.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNxtTU.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnNxtTU.ForeColor = System.Drawing.Color.White
        Me.btnNxtTU.Image = My.Resources.Resources.Next_2022
        Me.btnNxtTU.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNxtTU.Location = New System.Drawing.Point(763, 530)
        Me.btnNxtTU.Name = "btnNxtTU"
        Me.btnNxtTU.Size = New System.Drawing.Size(80, 40)
        Me.btnNxtTU.TabIndex = 677
        Me.btnNxtTU.Text = "Next"
        Me.btnNxtTU.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.btnNxtTU, "Next")
        Me.btnNxtTU.UseVisualStyleBackColor = False
        '
        'ufteBDE
        '
        Appearance27.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance27.BorderColor = System.Drawing.Color.Gainsboro
        Appearance27.FontData.BoldAsString = "False"
        Appearance27.FontData.ItalicAsString = "False"
        Appearance27.FontData.Name = "Tahoma"
        Appearance27.FontData.SizeInPoints = 8.25!
        Appearance27.FontData.StrikeoutAsString = "False"
        Appearance27.FontData.UnderlineAsString = "False"
        Me.ufteBDE.Appearance = Appearance27
        Me.ufteBDE.Location = New System.Drawing.Point(481, 102)
        Me.ufteBDE.Name = "ufteBDE"
        Me.ufteBDE.ReadOnly = True
        Me.ufteBDE.Size = New System.Drawing.Size(385, 347)
        Me.ufteBDE.TabIndex = 674
        Me.ufteBDE.Value = resources.GetString("ufteBDE.Value")
        '
        'ugbBDE
        '
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ugbBDE.Appearance = Appearance28
        Me.ugbBDE.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.ugbBDE.Controls.Add(Me.pbBDE)
        Me.ugbBDE.Controls.Add(Me.lblde)
        Me.ugbBDE.Controls.Add(Me.lblbk)
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbBDE.HeaderAppearance = Appearance29
        Me.ugbBDE.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbBDE.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOutsideBorder
        Me.ugbBDE.Location = New System.Drawing.Point(3, 3)
        Me.ugbBDE.Name = "ugbBDE"
        Me.ugbBDE.Size = New System.Drawing.Size(881, 58)
        Me.ugbBDE.TabIndex = 672
        '
        'pbBDE
        '
        Me.pbBDE.BackColor = System.Drawing.Color.Transparent
        Me.pbBDE.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbBDE.Image = My.Resources.Resources.BackDated2022
        Me.pbBDE.Location = New System.Drawing.Point(823, 10)
        Me.pbBDE.Name = "pbBDE"
        Me.pbBDE.Size = New System.Drawing.Size(40, 40)
        Me.pbBDE.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.pbBDE.TabIndex = 674
        Me.pbBDE.TabStop = False
        '
        'lblde
        '
        Me.lblde.AutoSize = True
        Me.lblde.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblde.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblde.Location = New System.Drawing.Point(350, 12)
        Me.lblde.Name = "lblde"
        Me.lblde.Size = New System.Drawing.Size(88, 32)
        Me.lblde.TabIndex = 667
        Me.lblde.Text = "Entry"
        Me.lblde.Visible = False
        '
        'lblbk
        '
        Me.lblbk.AutoSize = True
        Me.lblbk.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblbk.ForeColor = System.Drawing.Color.White
        Me.lblbk.Location = New System.Drawing.Point(24, 12)
        Me.lblbk.Name = "lblbk"
        Me.lblbk.Size = New System.Drawing.Size(240, 32)
        Me.lblbk.TabIndex = 664
        Me.lblbk.Text = "Backdated Entry"
        '
        'txtBDEntry
        '
        Me.txtBDEntry.Enabled = False
        Me.txtBDEntry.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtBDEntry.Location = New System.Drawing.Point(170, 168)
        Me.txtBDEntry.MaxLength = 3
        Me.txtBDEntry.Name = "txtBDEntry"
        Me.txtBDEntry.Size = New System.Drawing.Size(56, 23)
        Me.txtBDEntry.TabIndex = 26
        Me.txtBDEntry.Text = "1"
        '
        'btnCloseBDE
        '
        Me.btnCloseBDE.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnCloseBDE.FlatAppearance.BorderSize = 0
        Me.btnCloseBDE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCloseBDE.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnCloseBDE.ForeColor = System.Drawing.Color.White
        Me.btnCloseBDE.Image = My.Resources.Resources.Skip_2022
        Me.btnCloseBDE.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCloseBDE.Location = New System.Drawing.Point(45, 531)
        Me.btnCloseBDE.Name = "btnCloseBDE"
        Me.btnCloseBDE.Size = New System.Drawing.Size(84, 40)
        Me.btnCloseBDE.TabIndex = 25
        Me.btnCloseBDE.Text = "Skip"
        Me.btnCloseBDE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnCloseBDE, "Skip Wizard")
        Me.btnCloseBDE.UseVisualStyleBackColor = False
        '
        'lblAllowBDE
        '
        Me.lblAllowBDE.AutoSize = True
        Me.lblAllowBDE.Font = New System.Drawing.Font("Verdana", 11.25!)
        Me.lblAllowBDE.Location = New System.Drawing.Point(28, 101)
        Me.lblAllowBDE.Name = "lblAllowBDE"
        Me.lblAllowBDE.Size = New System.Drawing.Size(293, 18)
        Me.lblAllowBDE.TabIndex = 22
        Me.lblAllowBDE.Text = "Allow Back Dated Entry For Timesheet"
        '
        'rbAllow
        '
        Me.rbAllow.AutoSize = True
        Me.rbAllow.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbAllow.Location = New System.Drawing.Point(33, 169)
        Me.rbAllow.Name = "rbAllow"
        Me.rbAllow.Size = New System.Drawing.Size(131, 20)
        Me.rbAllow.TabIndex = 21
        Me.rbAllow.Text = "Allow for day(s)"
        Me.rbAllow.UseVisualStyleBackColor = True
        '
        'rbDNAllow
        '
        Me.rbDNAllow.AutoSize = True
        Me.rbDNAllow.Checked = True
        Me.rbDNAllow.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.rbDNAllow.Location = New System.Drawing.Point(33, 141)
        Me.rbDNAllow.Name = "rbDNAllow"
        Me.rbDNAllow.Size = New System.Drawing.Size(109, 20)
        Me.rbDNAllow.TabIndex = 20
        Me.rbDNAllow.TabStop = True
        Me.rbDNAllow.Text = "Do not Allow"
        Me.rbDNAllow.UseVisualStyleBackColor = True
        '
        'btnPreOT
        '
        Me.btnPreOT.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnPreOT.FlatAppearance.BorderSize = 0
        Me.btnPreOT.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreOT.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnPreOT.ForeColor = System.Drawing.Color.White
        Me.btnPreOT.Image = My.Resources.Resources.Previous_2022
        Me.btnPreOT.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPreOT.Location = New System.Drawing.Point(614, 530)
        Me.btnPreOT.Name = "btnPreOT"
        Me.btnPreOT.Size = New System.Drawing.Size(120, 40)
        Me.btnPreOT.TabIndex = 24
        Me.btnPreOT.Text = "Previous"
        Me.btnPreOT.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnPreOT, "Previous")
        Me.btnPreOT.UseVisualStyleBackColor = False
        '
        'tpDMS
        '
        Me.tpDMS.BackColor = System.Drawing.Color.White
        Me.tpDMS.Controls.Add(Me.Panel10)
        Me.tpDMS.Controls.Add(Me.UltraFormattedTextEditor1)
        Me.tpDMS.Controls.Add(Me.btnNxtTnk)
        Me.tpDMS.Controls.Add(Me.btnDMSSkip)
        Me.tpDMS.Controls.Add(Me.btnPrevBDE)
        Me.tpDMS.Controls.Add(Me.btnDMS)
        Me.tpDMS.Controls.Add(Me.txtDMSPath)
        Me.tpDMS.Controls.Add(Me.lblDmspath)
        Me.tpDMS.Controls.Add(Me.ugbDMS)
        Me.tpDMS.Location = New System.Drawing.Point(4, 22)
        Me.tpDMS.Name = "tpDMS"
        Me.tpDMS.Size = New System.Drawing.Size(887, 592)
        Me.tpDMS.TabIndex = 11
        Me.tpDMS.Text = "DMS"
        Me.tpDMS.UseVisualStyleBackColor = True
        '
        'Panel10
        '
        Me.Panel10.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.Panel10.Location = New System.Drawing.Point(-7, 511)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(900, 4)
        Me.Panel10.TabIndex = 682
        '
        'UltraFormattedTextEditor1
        '
        Appearance30.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(255, Byte), Integer), CType(CType(229, Byte), Integer))
        Appearance30.BorderColor = System.Drawing.Color.Gainsboro
        Appearance30.FontData.BoldAsString = "False"
        Appearance30.FontData.ItalicAsString = "False"
        Appearance30.FontData.Name = "Tahoma"
        Appearance30.FontData.SizeInPoints = 8.25!
        Appearance30.FontData.StrikeoutAsString = "False"
        Appearance30.FontData.UnderlineAsString = "False"
        Me.UltraFormattedTextEditor1.Appearance = Appearance30
        Me.UltraFormattedTextEditor1.Location = New System.Drawing.Point(481, 102)
        Me.UltraFormattedTextEditor1.Name = "UltraFormattedTextEditor1"
        Me.UltraFormattedTextEditor1.ReadOnly = True
        Me.UltraFormattedTextEditor1.Size = New System.Drawing.Size(385, 347)
        Me.UltraFormattedTextEditor1.TabIndex = 681
        Me.UltraFormattedTextEditor1.Value = resources.GetString("UltraFormattedTextEditor1.Value")
        '
        'btnNxtTnk
        '
        Me.btnNxtTnk.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnNxtTnk.FlatAppearance.BorderSize = 0
        Me.btnNxtTnk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNxtTnk.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnNxtTnk.ForeColor = System.Drawing.Color.White
        Me.btnNxtTnk.Image = My.Resources.Resources.Next_2022
        Me.btnNxtTnk.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnNxtTnk.Location = New System.Drawing.Point(763, 530)
        Me.btnNxtTnk.Name = "btnNxtTnk"
        Me.btnNxtTnk.Size = New System.Drawing.Size(80, 40)
        Me.btnNxtTnk.TabIndex = 680
        Me.btnNxtTnk.Text = "Next"
        Me.btnNxtTnk.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.ttWizard.SetToolTip(Me.btnNxtTnk, "Next")
        Me.btnNxtTnk.UseVisualStyleBackColor = False
        '
        'btnDMSSkip
        '
        Me.btnDMSSkip.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnDMSSkip.FlatAppearance.BorderSize = 0
        Me.btnDMSSkip.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDMSSkip.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnDMSSkip.ForeColor = System.Drawing.Color.White
        Me.btnDMSSkip.Image = My.Resources.Resources.Skip_2022
        Me.btnDMSSkip.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnDMSSkip.Location = New System.Drawing.Point(45, 531)
        Me.btnDMSSkip.Name = "btnDMSSkip"
        Me.btnDMSSkip.Size = New System.Drawing.Size(84, 40)
        Me.btnDMSSkip.TabIndex = 679
        Me.btnDMSSkip.Text = "Skip"
        Me.btnDMSSkip.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnDMSSkip, "Skip Wizard")
        Me.btnDMSSkip.UseVisualStyleBackColor = False
        '
        'btnPrevBDE
        '
        Me.btnPrevBDE.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnPrevBDE.FlatAppearance.BorderSize = 0
        Me.btnPrevBDE.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrevBDE.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnPrevBDE.ForeColor = System.Drawing.Color.White
        Me.btnPrevBDE.Image = My.Resources.Resources.Previous_2022
        Me.btnPrevBDE.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPrevBDE.Location = New System.Drawing.Point(614, 530)
        Me.btnPrevBDE.Name = "btnPrevBDE"
        Me.btnPrevBDE.Size = New System.Drawing.Size(120, 40)
        Me.btnPrevBDE.TabIndex = 678
        Me.btnPrevBDE.Text = "Previous"
        Me.btnPrevBDE.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnPrevBDE, "Previous")
        Me.btnPrevBDE.UseVisualStyleBackColor = False
        '
        'btnDMS
        '
        Me.btnDMS.BackgroundImage = My.Resources.Resources.bFolder2022
        Me.btnDMS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDMS.FlatAppearance.BorderSize = 0
        Me.btnDMS.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnDMS.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnDMS.Location = New System.Drawing.Point(418, 126)
        Me.btnDMS.Name = "btnDMS"
        Me.btnDMS.Size = New System.Drawing.Size(20, 20)
        Me.btnDMS.TabIndex = 676
        Me.btnDMS.UseVisualStyleBackColor = True
        '
        'txtDMSPath
        '
        Me.txtDMSPath.BackColor = System.Drawing.Color.White
        Me.txtDMSPath.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDMSPath.Location = New System.Drawing.Point(108, 125)
        Me.txtDMSPath.Name = "txtDMSPath"
        Me.txtDMSPath.ReadOnly = True
        Me.txtDMSPath.Size = New System.Drawing.Size(300, 23)
        Me.txtDMSPath.TabIndex = 675
        '
        'lblDmspath
        '
        Me.lblDmspath.AutoSize = True
        Me.lblDmspath.Font = New System.Drawing.Font("Verdana", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDmspath.Location = New System.Drawing.Point(28, 128)
        Me.lblDmspath.Name = "lblDmspath"
        Me.lblDmspath.Size = New System.Drawing.Size(72, 16)
        Me.lblDmspath.TabIndex = 674
        Me.lblDmspath.Text = "DMS Path"
        '
        'ugbDMS
        '
        Appearance31.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.ugbDMS.Appearance = Appearance31
        Me.ugbDMS.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.ugbDMS.Controls.Add(Me.pbDMS)
        Me.ugbDMS.Controls.Add(Me.lblSettings)
        Me.ugbDMS.Controls.Add(Me.lblDMS)
        Appearance32.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbDMS.HeaderAppearance = Appearance32
        Me.ugbDMS.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.ugbDMS.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOutsideBorder
        Me.ugbDMS.Location = New System.Drawing.Point(3, 3)
        Me.ugbDMS.Name = "ugbDMS"
        Me.ugbDMS.Size = New System.Drawing.Size(881, 58)
        Me.ugbDMS.TabIndex = 673
        '
        'pbDMS
        '
        Me.pbDMS.BackColor = System.Drawing.Color.Transparent
        Me.pbDMS.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.pbDMS.Image = My.Resources.Resources.DMS_Folder
        Me.pbDMS.Location = New System.Drawing.Point(823, 10)
        Me.pbDMS.Name = "pbDMS"
        Me.pbDMS.Size = New System.Drawing.Size(50, 50)
        Me.pbDMS.SizeMode = System.Windows.Forms.PictureBoxSizeMode.AutoSize
        Me.pbDMS.TabIndex = 674
        Me.pbDMS.TabStop = False
        '
        'lblSettings
        '
        Me.lblSettings.AutoSize = True
        Me.lblSettings.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSettings.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblSettings.Location = New System.Drawing.Point(337, 12)
        Me.lblSettings.Name = "lblSettings"
        Me.lblSettings.Size = New System.Drawing.Size(112, 32)
        Me.lblSettings.TabIndex = 671
        Me.lblSettings.Text = "Setting"
        Me.lblSettings.Visible = False
        '
        'lblDMS
        '
        Me.lblDMS.AutoSize = True
        Me.lblDMS.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDMS.ForeColor = System.Drawing.Color.White
        Me.lblDMS.Location = New System.Drawing.Point(24, 12)
        Me.lblDMS.Name = "lblDMS"
        Me.lblDMS.Size = New System.Drawing.Size(184, 32)
        Me.lblDMS.TabIndex = 664
        Me.lblDMS.Text = "DMS Setting"
        '
        'tpThankyou
        '
        Me.tpThankyou.BackColor = System.Drawing.Color.White
        Me.tpThankyou.BackgroundImage = My.Resources.Resources.wizard_finish_2024
        Me.tpThankyou.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.tpThankyou.Controls.Add(Me.Label1)
        Me.tpThankyou.Controls.Add(Me.Panel11)
        Me.tpThankyou.Controls.Add(Me.btnCloseTnk)
        Me.tpThankyou.Controls.Add(Me.btnFinish)
        Me.tpThankyou.Controls.Add(Me.lblThankYou)
        Me.tpThankyou.Controls.Add(Me.btnPreBD)
        Me.tpThankyou.Location = New System.Drawing.Point(4, 22)
        Me.tpThankyou.Name = "tpThankyou"
        Me.tpThankyou.Size = New System.Drawing.Size(887, 592)
        Me.tpThankyou.TabIndex = 10
        Me.tpThankyou.Text = "Thank You"
        Me.tpThankyou.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.BackColor = System.Drawing.Color.Transparent
        Me.Label1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(191, 397)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(512, 14)
        Me.Label1.TabIndex = 678
        Me.Label1.Text = "After you click on finish the selected data would get generated into the system. "
        '
        'Panel11
        '
        Me.Panel11.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.Panel11.Location = New System.Drawing.Point(-7, 511)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(900, 4)
        Me.Panel11.TabIndex = 677
        '
        'btnCloseTnk
        '
        Me.btnCloseTnk.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnCloseTnk.FlatAppearance.BorderSize = 0
        Me.btnCloseTnk.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCloseTnk.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnCloseTnk.ForeColor = System.Drawing.Color.White
        Me.btnCloseTnk.Image = My.Resources.Resources.Skip_2022
        Me.btnCloseTnk.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCloseTnk.Location = New System.Drawing.Point(45, 531)
        Me.btnCloseTnk.Name = "btnCloseTnk"
        Me.btnCloseTnk.Size = New System.Drawing.Size(84, 40)
        Me.btnCloseTnk.TabIndex = 27
        Me.btnCloseTnk.Text = "Skip"
        Me.btnCloseTnk.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnCloseTnk, "Skip Wizard")
        Me.btnCloseTnk.UseVisualStyleBackColor = False
        '
        'btnFinish
        '
        Me.btnFinish.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnFinish.FlatAppearance.BorderSize = 0
        Me.btnFinish.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnFinish.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnFinish.ForeColor = System.Drawing.Color.White
        Me.btnFinish.Image = My.Resources.Resources.Finish_2018
        Me.btnFinish.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnFinish.Location = New System.Drawing.Point(763, 530)
        Me.btnFinish.Name = "btnFinish"
        Me.btnFinish.Size = New System.Drawing.Size(110, 40)
        Me.btnFinish.TabIndex = 25
        Me.btnFinish.Text = "Finish"
        Me.btnFinish.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnFinish, "Finish")
        Me.btnFinish.UseVisualStyleBackColor = False
        '
        'lblThankYou
        '
        Me.lblThankYou.AutoSize = True
        Me.lblThankYou.BackColor = System.Drawing.Color.Transparent
        Me.lblThankYou.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblThankYou.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.lblThankYou.Location = New System.Drawing.Point(219, 372)
        Me.lblThankYou.Name = "lblThankYou"
        Me.lblThankYou.Size = New System.Drawing.Size(466, 14)
        Me.lblThankYou.TabIndex = 23
        Me.lblThankYou.Text = "For free support during trial period you can mail us at sales@company.example "
        '
        'btnPreBD
        '
        Me.btnPreBD.BackColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.btnPreBD.FlatAppearance.BorderSize = 0
        Me.btnPreBD.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPreBD.Font = New System.Drawing.Font("Verdana", 14.25!)
        Me.btnPreBD.ForeColor = System.Drawing.Color.White
        Me.btnPreBD.Image = My.Resources.Resources.Previous_2022
        Me.btnPreBD.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnPreBD.Location = New System.Drawing.Point(614, 530)
        Me.btnPreBD.Name = "btnPreBD"
        Me.btnPreBD.Size = New System.Drawing.Size(120, 40)
        Me.btnPreBD.TabIndex = 26
        Me.btnPreBD.Text = "Previous"
        Me.btnPreBD.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ttWizard.SetToolTip(Me.btnPreBD, "Previous")
        Me.btnPreBD.UseVisualStyleBackColor = False
        '
        'epwizard
        '
        Me.epwizard.ContainerControl = Me
        '
        'frmWizard
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer), CType(CType(90, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(925, 720)
        Me.ControlBox = False
        Me.Controls.Add(Me.tcTTWizard)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWizard"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Time Tracker Startup Wizard"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tcTTWizard.ResumeLayout(False)
        Me.tpIntroduction.ResumeLayout(False)
        Me.tpIntroduction.PerformLayout()
        Me.tpLoginDetails.ResumeLayout(False)
        Me.tpLoginDetails.PerformLayout()
        CType(Me.ugbLoginDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbLoginDetails.ResumeLayout(False)
        Me.ugbLoginDetails.PerformLayout()
        CType(Me.pbLoginDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpEmployee.ResumeLayout(False)
        Me.tpEmployee.PerformLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        CType(Me.pbEmp, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpReportingManager.ResumeLayout(False)
        Me.tpReportingManager.PerformLayout()
        CType(Me.ugbRM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbRM.ResumeLayout(False)
        Me.ugbRM.PerformLayout()
        CType(Me.pbRM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpProject.ResumeLayout(False)
        Me.tpProject.PerformLayout()
        CType(Me.ugbPro, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbPro.ResumeLayout(False)
        Me.ugbPro.PerformLayout()
        CType(Me.pbProject, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpTask.ResumeLayout(False)
        Me.tpTask.PerformLayout()
        CType(Me.ugbTask, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbTask.ResumeLayout(False)
        Me.ugbTask.PerformLayout()
        CType(Me.pbTask, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpExpense.ResumeLayout(False)
        Me.tpExpense.PerformLayout()
        CType(Me.ugbExpense, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbExpense.ResumeLayout(False)
        Me.ugbExpense.PerformLayout()
        CType(Me.pbExpense, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpWeeklyOff.ResumeLayout(False)
        Me.tpWeeklyOff.PerformLayout()
        CType(Me.ugbWO, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbWO.ResumeLayout(False)
        Me.ugbWO.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpLeave.ResumeLayout(False)
        Me.tpLeave.PerformLayout()
        CType(Me.ugbLeave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbLeave.ResumeLayout(False)
        Me.ugbLeave.PerformLayout()
        CType(Me.pbLeave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpOT.ResumeLayout(False)
        Me.tpOT.PerformLayout()
        CType(Me.ugbOT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbOT.ResumeLayout(False)
        Me.ugbOT.PerformLayout()
        CType(Me.pbOT, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpBDEntry.ResumeLayout(False)
        Me.tpBDEntry.PerformLayout()
        CType(Me.ugbBDE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbBDE.ResumeLayout(False)
        Me.ugbBDE.PerformLayout()
        CType(Me.pbBDE, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpDMS.ResumeLayout(False)
        Me.tpDMS.PerformLayout()
        CType(Me.ugbDMS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDMS.ResumeLayout(False)
        Me.ugbDMS.PerformLayout()
        CType(Me.pbDMS, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tpThankyou.ResumeLayout(False)
        Me.tpThankyou.PerformLayout()
        CType(Me.epwizard, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
End Class
