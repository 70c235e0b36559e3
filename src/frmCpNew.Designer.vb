<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmCpNew
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.TlStrip = New System.Windows.Forms.ToolStrip
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.btnDMSSettings = New System.Windows.Forms.ToolStripButton
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.tcSettings = New System.Windows.Forms.TabControl
        Me.tpAttachment = New System.Windows.Forms.TabPage
        Me.lblDMSPath = New System.Windows.Forms.Label
        Me.txtDMSPath = New System.Windows.Forms.TextBox
        Me.btnDMSPath = New System.Windows.Forms.Button
        Me.lblFTPURL = New System.Windows.Forms.Label
        Me.txtFTPURL = New System.Windows.Forms.TextBox
        Me.lblFTPUserID = New System.Windows.Forms.Label
        Me.txtFTPUserID = New System.Windows.Forms.TextBox
        Me.lblFTPPassword = New System.Windows.Forms.Label
        Me.txtFTPPassword = New System.Windows.Forms.TextBox
        Me.tpBackup = New System.Windows.Forms.TabPage
        Me.chkBackup = New System.Windows.Forms.CheckBox
        Me.lblBackupPath = New System.Windows.Forms.Label
        Me.txtBackupPath = New System.Windows.Forms.TextBox
        Me.btnBackupPath = New System.Windows.Forms.Button
        Me.tpMail = New System.Windows.Forms.TabPage
        Me.chkMail = New System.Windows.Forms.CheckBox
        Me.chkMailSSL = New System.Windows.Forms.CheckBox
        Me.lblMailName = New System.Windows.Forms.Label
        Me.txtMailName = New System.Windows.Forms.TextBox
        Me.lblMailID = New System.Windows.Forms.Label
        Me.txtMailID = New System.Windows.Forms.TextBox
        Me.lblMailHost = New System.Windows.Forms.Label
        Me.txtMailHost = New System.Windows.Forms.TextBox
        Me.lblMailPort = New System.Windows.Forms.Label
        Me.nudMailPort = New System.Windows.Forms.NumericUpDown
        Me.lblMailPassword = New System.Windows.Forms.Label
        Me.txtMailPassword = New System.Windows.Forms.TextBox
        Me.tpSMS = New System.Windows.Forms.TabPage
        Me.chkSMS = New System.Windows.Forms.CheckBox
        Me.lblSMSURL = New System.Windows.Forms.Label
        Me.txtSMSURL = New System.Windows.Forms.TextBox
        Me.lblSMSUserID = New System.Windows.Forms.Label
        Me.txtSMSUserID = New System.Windows.Forms.TextBox
        Me.lblSMSPassword = New System.Windows.Forms.Label
        Me.txtSMSPassword = New System.Windows.Forms.TextBox
        Me.lblSMSSenderID = New System.Windows.Forms.Label
        Me.txtSMSSenderID = New System.Windows.Forms.TextBox
        Me.tpFinancialYear = New System.Windows.Forms.TabPage
        Me.chkFinancialYear = New System.Windows.Forms.CheckBox
        Me.lblFYDay = New System.Windows.Forms.Label
        Me.nudFYDay = New System.Windows.Forms.NumericUpDown
        Me.lblFYMonth = New System.Windows.Forms.Label
        Me.nudFYMonth = New System.Windows.Forms.NumericUpDown
        Me.TlStrip.SuspendLayout()
        Me.tcSettings.SuspendLayout()
        Me.tpAttachment.SuspendLayout()
        Me.tpBackup.SuspendLayout()
        Me.tpMail.SuspendLayout()
        Me.tpSMS.SuspendLayout()
        Me.tpFinancialYear.SuspendLayout()
        CType(Me.nudMailPort, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFYDay, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.nudFYMonth, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSave, Me.btnDMSSettings, Me.btnClose})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(600, 52)
        Me.TlStrip.TabIndex = 0
        '
        'btnSave
        '
        Me.btnSave.Image = Global.TimeTracker.My.Resources.Resources.Save2022
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnSave.Size = New System.Drawing.Size(55, 40)
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnDMSSettings
        '
        Me.btnDMSSettings.Image = Global.TimeTracker.My.Resources.Resources.DMS_Folder
        Me.btnDMSSettings.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnDMSSettings.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnDMSSettings.Name = "btnDMSSettings"
        Me.btnDMSSettings.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnDMSSettings.Size = New System.Drawing.Size(98, 40)
        Me.btnDMSSettings.Text = "DMS Settings"
        Me.btnDMSSettings.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 40)
        Me.btnClose.Text = "r"
        Me.btnClose.ToolTipText = "Close"
        '
        'tcSettings
        '
        Me.tcSettings.Controls.Add(Me.tpAttachment)
        Me.tcSettings.Controls.Add(Me.tpBackup)
        Me.tcSettings.Controls.Add(Me.tpMail)
        Me.tcSettings.Controls.Add(Me.tpSMS)
        Me.tcSettings.Controls.Add(Me.tpFinancialYear)
        Me.tcSettings.Location = New System.Drawing.Point(12, 64)
        Me.tcSettings.Name = "tcSettings"
        Me.tcSettings.SelectedIndex = 0
        Me.tcSettings.Size = New System.Drawing.Size(576, 270)
        Me.tcSettings.TabIndex = 1
        '
        'tpAttachment
        '
        Me.tpAttachment.Controls.Add(Me.lblDMSPath)
        Me.tpAttachment.Controls.Add(Me.txtDMSPath)
        Me.tpAttachment.Controls.Add(Me.btnDMSPath)
        Me.tpAttachment.Controls.Add(Me.lblFTPURL)
        Me.tpAttachment.Controls.Add(Me.txtFTPURL)
        Me.tpAttachment.Controls.Add(Me.lblFTPUserID)
        Me.tpAttachment.Controls.Add(Me.txtFTPUserID)
        Me.tpAttachment.Controls.Add(Me.lblFTPPassword)
        Me.tpAttachment.Controls.Add(Me.txtFTPPassword)
        Me.tpAttachment.Location = New System.Drawing.Point(4, 22)
        Me.tpAttachment.Name = "tpAttachment"
        Me.tpAttachment.Size = New System.Drawing.Size(568, 244)
        Me.tpAttachment.TabIndex = 0
        Me.tpAttachment.Text = "Attachment"
        Me.tpAttachment.UseVisualStyleBackColor = True
        '
        'lblDMSPath
        '
        Me.lblDMSPath.AutoSize = True
        Me.lblDMSPath.Location = New System.Drawing.Point(20, 25)
        Me.lblDMSPath.Name = "lblDMSPath"
        Me.lblDMSPath.Size = New System.Drawing.Size(90, 13)
        Me.lblDMSPath.TabIndex = 0
        Me.lblDMSPath.Text = "DMS Path"
        '
        'txtDMSPath
        '
        Me.txtDMSPath.Location = New System.Drawing.Point(130, 22)
        Me.txtDMSPath.Name = "txtDMSPath"
        Me.txtDMSPath.Size = New System.Drawing.Size(380, 21)
        Me.txtDMSPath.TabIndex = 1
        '
        'btnDMSPath
        '
        Me.btnDMSPath.Location = New System.Drawing.Point(516, 21)
        Me.btnDMSPath.Name = "btnDMSPath"
        Me.btnDMSPath.Size = New System.Drawing.Size(25, 23)
        Me.btnDMSPath.TabIndex = 2
        Me.btnDMSPath.Text = "..."
        Me.btnDMSPath.UseVisualStyleBackColor = True
        '
        'lblFTPURL
        '
        Me.lblFTPURL.AutoSize = True
        Me.lblFTPURL.Location = New System.Drawing.Point(20, 60)
        Me.lblFTPURL.Name = "lblFTPURL"
        Me.lblFTPURL.Size = New System.Drawing.Size(90, 13)
        Me.lblFTPURL.TabIndex = 3
        Me.lblFTPURL.Text = "FTP URL"
        '
        'txtFTPURL
        '
        Me.txtFTPURL.Location = New System.Drawing.Point(130, 57)
        Me.txtFTPURL.Name = "txtFTPURL"
        Me.txtFTPURL.Size = New System.Drawing.Size(380, 21)
        Me.txtFTPURL.TabIndex = 4
        '
        'lblFTPUserID
        '
        Me.lblFTPUserID.AutoSize = True
        Me.lblFTPUserID.Location = New System.Drawing.Point(20, 95)
        Me.lblFTPUserID.Name = "lblFTPUserID"
        Me.lblFTPUserID.Size = New System.Drawing.Size(90, 13)
        Me.lblFTPUserID.TabIndex = 5
        Me.lblFTPUserID.Text = "FTP User ID"
        '
        'txtFTPUserID
        '
        Me.txtFTPUserID.Location = New System.Drawing.Point(130, 92)
        Me.txtFTPUserID.Name = "txtFTPUserID"
        Me.txtFTPUserID.Size = New System.Drawing.Size(200, 21)
        Me.txtFTPUserID.TabIndex = 6
        '
        'lblFTPPassword
        '
        Me.lblFTPPassword.AutoSize = True
        Me.lblFTPPassword.Location = New System.Drawing.Point(20, 130)
        Me.lblFTPPassword.Name = "lblFTPPassword"
        Me.lblFTPPassword.Size = New System.Drawing.Size(90, 13)
        Me.lblFTPPassword.TabIndex = 7
        Me.lblFTPPassword.Text = "FTP Password"
        '
        'txtFTPPassword
        '
        Me.txtFTPPassword.Location = New System.Drawing.Point(130, 127)
        Me.txtFTPPassword.Name = "txtFTPPassword"
        Me.txtFTPPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtFTPPassword.Size = New System.Drawing.Size(200, 21)
        Me.txtFTPPassword.TabIndex = 8
        '
        'tpBackup
        '
        Me.tpBackup.Controls.Add(Me.chkBackup)
        Me.tpBackup.Controls.Add(Me.lblBackupPath)
        Me.tpBackup.Controls.Add(Me.txtBackupPath)
        Me.tpBackup.Controls.Add(Me.btnBackupPath)
        Me.tpBackup.Location = New System.Drawing.Point(4, 22)
        Me.tpBackup.Name = "tpBackup"
        Me.tpBackup.Size = New System.Drawing.Size(568, 244)
        Me.tpBackup.TabIndex = 1
        Me.tpBackup.Text = "Backup"
        Me.tpBackup.UseVisualStyleBackColor = True
        '
        'chkBackup
        '
        Me.chkBackup.AutoSize = True
        Me.chkBackup.Location = New System.Drawing.Point(20, 22)
        Me.chkBackup.Name = "chkBackup"
        Me.chkBackup.Size = New System.Drawing.Size(150, 17)
        Me.chkBackup.TabIndex = 0
        Me.chkBackup.Text = "Backup Enabled"
        Me.chkBackup.UseVisualStyleBackColor = True
        '
        'lblBackupPath
        '
        Me.lblBackupPath.AutoSize = True
        Me.lblBackupPath.Location = New System.Drawing.Point(20, 60)
        Me.lblBackupPath.Name = "lblBackupPath"
        Me.lblBackupPath.Size = New System.Drawing.Size(90, 13)
        Me.lblBackupPath.TabIndex = 1
        Me.lblBackupPath.Text = "Backup Path"
        '
        'txtBackupPath
        '
        Me.txtBackupPath.Location = New System.Drawing.Point(130, 57)
        Me.txtBackupPath.Name = "txtBackupPath"
        Me.txtBackupPath.Size = New System.Drawing.Size(380, 21)
        Me.txtBackupPath.TabIndex = 2
        '
        'btnBackupPath
        '
        Me.btnBackupPath.Location = New System.Drawing.Point(516, 56)
        Me.btnBackupPath.Name = "btnBackupPath"
        Me.btnBackupPath.Size = New System.Drawing.Size(25, 23)
        Me.btnBackupPath.TabIndex = 3
        Me.btnBackupPath.Text = "..."
        Me.btnBackupPath.UseVisualStyleBackColor = True
        '
        'tpMail
        '
        Me.tpMail.Controls.Add(Me.chkMail)
        Me.tpMail.Controls.Add(Me.chkMailSSL)
        Me.tpMail.Controls.Add(Me.lblMailName)
        Me.tpMail.Controls.Add(Me.txtMailName)
        Me.tpMail.Controls.Add(Me.lblMailID)
        Me.tpMail.Controls.Add(Me.txtMailID)
        Me.tpMail.Controls.Add(Me.lblMailHost)
        Me.tpMail.Controls.Add(Me.txtMailHost)
        Me.tpMail.Controls.Add(Me.lblMailPort)
        Me.tpMail.Controls.Add(Me.nudMailPort)
        Me.tpMail.Controls.Add(Me.lblMailPassword)
        Me.tpMail.Controls.Add(Me.txtMailPassword)
        Me.tpMail.Location = New System.Drawing.Point(4, 22)
        Me.tpMail.Name = "tpMail"
        Me.tpMail.Size = New System.Drawing.Size(568, 244)
        Me.tpMail.TabIndex = 2
        Me.tpMail.Text = "Mail"
        Me.tpMail.UseVisualStyleBackColor = True
        '
        'chkMail
        '
        Me.chkMail.AutoSize = True
        Me.chkMail.Location = New System.Drawing.Point(20, 22)
        Me.chkMail.Name = "chkMail"
        Me.chkMail.Size = New System.Drawing.Size(150, 17)
        Me.chkMail.TabIndex = 0
        Me.chkMail.Text = "Mail Enabled"
        Me.chkMail.UseVisualStyleBackColor = True
        '
        'chkMailSSL
        '
        Me.chkMailSSL.AutoSize = True
        Me.chkMailSSL.Location = New System.Drawing.Point(200, 22)
        Me.chkMailSSL.Name = "chkMailSSL"
        Me.chkMailSSL.Size = New System.Drawing.Size(100, 17)
        Me.chkMailSSL.TabIndex = 1
        Me.chkMailSSL.Text = "SSL"
        Me.chkMailSSL.UseVisualStyleBackColor = True
        '
        'lblMailName
        '
        Me.lblMailName.AutoSize = True
        Me.lblMailName.Location = New System.Drawing.Point(20, 60)
        Me.lblMailName.Name = "lblMailName"
        Me.lblMailName.Size = New System.Drawing.Size(90, 13)
        Me.lblMailName.TabIndex = 2
        Me.lblMailName.Text = "Name"
        '
        'txtMailName
        '
        Me.txtMailName.Location = New System.Drawing.Point(130, 57)
        Me.txtMailName.Name = "txtMailName"
        Me.txtMailName.Size = New System.Drawing.Size(380, 21)
        Me.txtMailName.TabIndex = 3
        '
        'lblMailID
        '
        Me.lblMailID.AutoSize = True
        Me.lblMailID.Location = New System.Drawing.Point(20, 95)
        Me.lblMailID.Name = "lblMailID"
        Me.lblMailID.Size = New System.Drawing.Size(90, 13)
        Me.lblMailID.TabIndex = 4
        Me.lblMailID.Text = "E-mail ID"
        '
        'txtMailID
        '
        Me.txtMailID.Location = New System.Drawing.Point(130, 92)
        Me.txtMailID.Name = "txtMailID"
        Me.txtMailID.Size = New System.Drawing.Size(380, 21)
        Me.txtMailID.TabIndex = 5
        '
        'lblMailHost
        '
        Me.lblMailHost.AutoSize = True
        Me.lblMailHost.Location = New System.Drawing.Point(20, 130)
        Me.lblMailHost.Name = "lblMailHost"
        Me.lblMailHost.Size = New System.Drawing.Size(90, 13)
        Me.lblMailHost.TabIndex = 6
        Me.lblMailHost.Text = "Host Name"
        '
        'txtMailHost
        '
        Me.txtMailHost.Location = New System.Drawing.Point(130, 127)
        Me.txtMailHost.Name = "txtMailHost"
        Me.txtMailHost.Size = New System.Drawing.Size(380, 21)
        Me.txtMailHost.TabIndex = 7
        '
        'lblMailPort
        '
        Me.lblMailPort.AutoSize = True
        Me.lblMailPort.Location = New System.Drawing.Point(20, 165)
        Me.lblMailPort.Name = "lblMailPort"
        Me.lblMailPort.Size = New System.Drawing.Size(90, 13)
        Me.lblMailPort.TabIndex = 8
        Me.lblMailPort.Text = "Port"
        '
        'nudMailPort
        '
        Me.nudMailPort.Location = New System.Drawing.Point(130, 162)
        Me.nudMailPort.Maximum = New Decimal(New Integer() {65535, 0, 0, 0})
        Me.nudMailPort.Name = "nudMailPort"
        Me.nudMailPort.Size = New System.Drawing.Size(80, 21)
        Me.nudMailPort.TabIndex = 9
        '
        'lblMailPassword
        '
        Me.lblMailPassword.AutoSize = True
        Me.lblMailPassword.Location = New System.Drawing.Point(20, 200)
        Me.lblMailPassword.Name = "lblMailPassword"
        Me.lblMailPassword.Size = New System.Drawing.Size(90, 13)
        Me.lblMailPassword.TabIndex = 10
        Me.lblMailPassword.Text = "Password"
        '
        'txtMailPassword
        '
        Me.txtMailPassword.Location = New System.Drawing.Point(130, 197)
        Me.txtMailPassword.Name = "txtMailPassword"
        Me.txtMailPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtMailPassword.Size = New System.Drawing.Size(200, 21)
        Me.txtMailPassword.TabIndex = 11
        '
        'tpSMS
        '
        Me.tpSMS.Controls.Add(Me.chkSMS)
        Me.tpSMS.Controls.Add(Me.lblSMSURL)
        Me.tpSMS.Controls.Add(Me.txtSMSURL)
        Me.tpSMS.Controls.Add(Me.lblSMSUserID)
        Me.tpSMS.Controls.Add(Me.txtSMSUserID)
        Me.tpSMS.Controls.Add(Me.lblSMSPassword)
        Me.tpSMS.Controls.Add(Me.txtSMSPassword)
        Me.tpSMS.Controls.Add(Me.lblSMSSenderID)
        Me.tpSMS.Controls.Add(Me.txtSMSSenderID)
        Me.tpSMS.Location = New System.Drawing.Point(4, 22)
        Me.tpSMS.Name = "tpSMS"
        Me.tpSMS.Size = New System.Drawing.Size(568, 244)
        Me.tpSMS.TabIndex = 3
        Me.tpSMS.Text = "SMS"
        Me.tpSMS.UseVisualStyleBackColor = True
        '
        'chkSMS
        '
        Me.chkSMS.AutoSize = True
        Me.chkSMS.Location = New System.Drawing.Point(20, 22)
        Me.chkSMS.Name = "chkSMS"
        Me.chkSMS.Size = New System.Drawing.Size(150, 17)
        Me.chkSMS.TabIndex = 0
        Me.chkSMS.Text = "SMS Enabled"
        Me.chkSMS.UseVisualStyleBackColor = True
        '
        'lblSMSURL
        '
        Me.lblSMSURL.AutoSize = True
        Me.lblSMSURL.Location = New System.Drawing.Point(20, 60)
        Me.lblSMSURL.Name = "lblSMSURL"
        Me.lblSMSURL.Size = New System.Drawing.Size(90, 13)
        Me.lblSMSURL.TabIndex = 1
        Me.lblSMSURL.Text = "URL"
        '
        'txtSMSURL
        '
        Me.txtSMSURL.Location = New System.Drawing.Point(130, 57)
        Me.txtSMSURL.Name = "txtSMSURL"
        Me.txtSMSURL.Size = New System.Drawing.Size(380, 21)
        Me.txtSMSURL.TabIndex = 2
        '
        'lblSMSUserID
        '
        Me.lblSMSUserID.AutoSize = True
        Me.lblSMSUserID.Location = New System.Drawing.Point(20, 95)
        Me.lblSMSUserID.Name = "lblSMSUserID"
        Me.lblSMSUserID.Size = New System.Drawing.Size(90, 13)
        Me.lblSMSUserID.TabIndex = 3
        Me.lblSMSUserID.Text = "User ID"
        '
        'txtSMSUserID
        '
        Me.txtSMSUserID.Location = New System.Drawing.Point(130, 92)
        Me.txtSMSUserID.Name = "txtSMSUserID"
        Me.txtSMSUserID.Size = New System.Drawing.Size(200, 21)
        Me.txtSMSUserID.TabIndex = 4
        '
        'lblSMSPassword
        '
        Me.lblSMSPassword.AutoSize = True
        Me.lblSMSPassword.Location = New System.Drawing.Point(20, 130)
        Me.lblSMSPassword.Name = "lblSMSPassword"
        Me.lblSMSPassword.Size = New System.Drawing.Size(90, 13)
        Me.lblSMSPassword.TabIndex = 5
        Me.lblSMSPassword.Text = "Password"
        '
        'txtSMSPassword
        '
        Me.txtSMSPassword.Location = New System.Drawing.Point(130, 127)
        Me.txtSMSPassword.Name = "txtSMSPassword"
        Me.txtSMSPassword.PasswordChar = Global.Microsoft.VisualBasic.ChrW(42)
        Me.txtSMSPassword.Size = New System.Drawing.Size(200, 21)
        Me.txtSMSPassword.TabIndex = 6
        '
        'lblSMSSenderID
        '
        Me.lblSMSSenderID.AutoSize = True
        Me.lblSMSSenderID.Location = New System.Drawing.Point(20, 165)
        Me.lblSMSSenderID.Name = "lblSMSSenderID"
        Me.lblSMSSenderID.Size = New System.Drawing.Size(90, 13)
        Me.lblSMSSenderID.TabIndex = 7
        Me.lblSMSSenderID.Text = "Sender ID"
        '
        'txtSMSSenderID
        '
        Me.txtSMSSenderID.Location = New System.Drawing.Point(130, 162)
        Me.txtSMSSenderID.Name = "txtSMSSenderID"
        Me.txtSMSSenderID.Size = New System.Drawing.Size(200, 21)
        Me.txtSMSSenderID.TabIndex = 8
        '
        'tpFinancialYear
        '
        Me.tpFinancialYear.Controls.Add(Me.chkFinancialYear)
        Me.tpFinancialYear.Controls.Add(Me.lblFYDay)
        Me.tpFinancialYear.Controls.Add(Me.nudFYDay)
        Me.tpFinancialYear.Controls.Add(Me.lblFYMonth)
        Me.tpFinancialYear.Controls.Add(Me.nudFYMonth)
        Me.tpFinancialYear.Location = New System.Drawing.Point(4, 22)
        Me.tpFinancialYear.Name = "tpFinancialYear"
        Me.tpFinancialYear.Size = New System.Drawing.Size(568, 244)
        Me.tpFinancialYear.TabIndex = 4
        Me.tpFinancialYear.Text = "Financial Year"
        Me.tpFinancialYear.UseVisualStyleBackColor = True
        '
        'chkFinancialYear
        '
        Me.chkFinancialYear.AutoSize = True
        Me.chkFinancialYear.Location = New System.Drawing.Point(20, 22)
        Me.chkFinancialYear.Name = "chkFinancialYear"
        Me.chkFinancialYear.Size = New System.Drawing.Size(180, 17)
        Me.chkFinancialYear.TabIndex = 0
        Me.chkFinancialYear.Text = "Financial Year Enabled"
        Me.chkFinancialYear.UseVisualStyleBackColor = True
        '
        'lblFYDay
        '
        Me.lblFYDay.AutoSize = True
        Me.lblFYDay.Location = New System.Drawing.Point(20, 60)
        Me.lblFYDay.Name = "lblFYDay"
        Me.lblFYDay.Size = New System.Drawing.Size(90, 13)
        Me.lblFYDay.TabIndex = 1
        Me.lblFYDay.Text = "Start Day"
        '
        'nudFYDay
        '
        Me.nudFYDay.Location = New System.Drawing.Point(130, 57)
        Me.nudFYDay.Maximum = New Decimal(New Integer() {31, 0, 0, 0})
        Me.nudFYDay.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudFYDay.Name = "nudFYDay"
        Me.nudFYDay.Size = New System.Drawing.Size(60, 21)
        Me.nudFYDay.TabIndex = 2
        Me.nudFYDay.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'lblFYMonth
        '
        Me.lblFYMonth.AutoSize = True
        Me.lblFYMonth.Location = New System.Drawing.Point(20, 95)
        Me.lblFYMonth.Name = "lblFYMonth"
        Me.lblFYMonth.Size = New System.Drawing.Size(90, 13)
        Me.lblFYMonth.TabIndex = 3
        Me.lblFYMonth.Text = "Start Month"
        '
        'nudFYMonth
        '
        Me.nudFYMonth.Location = New System.Drawing.Point(130, 92)
        Me.nudFYMonth.Maximum = New Decimal(New Integer() {12, 0, 0, 0})
        Me.nudFYMonth.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.nudFYMonth.Name = "nudFYMonth"
        Me.nudFYMonth.Size = New System.Drawing.Size(60, 21)
        Me.nudFYMonth.TabIndex = 4
        Me.nudFYMonth.Value = New Decimal(New Integer() {1, 0, 0, 0})
        '
        'frmCpNew
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(600, 346)
        Me.Controls.Add(Me.tcSettings)
        Me.Controls.Add(Me.TlStrip)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.Name = "frmCpNew"
        Me.Text = "Control Panel"
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        Me.tcSettings.ResumeLayout(False)
        Me.tpAttachment.ResumeLayout(False)
        Me.tpAttachment.PerformLayout()
        Me.tpBackup.ResumeLayout(False)
        Me.tpBackup.PerformLayout()
        Me.tpMail.ResumeLayout(False)
        Me.tpMail.PerformLayout()
        Me.tpSMS.ResumeLayout(False)
        Me.tpSMS.PerformLayout()
        Me.tpFinancialYear.ResumeLayout(False)
        Me.tpFinancialYear.PerformLayout()
        CType(Me.nudMailPort, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFYDay, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.nudFYMonth, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnDMSSettings As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tcSettings As System.Windows.Forms.TabControl
    Friend WithEvents tpAttachment As System.Windows.Forms.TabPage
    Friend WithEvents lblDMSPath As System.Windows.Forms.Label
    Friend WithEvents txtDMSPath As System.Windows.Forms.TextBox
    Friend WithEvents btnDMSPath As System.Windows.Forms.Button
    Friend WithEvents lblFTPURL As System.Windows.Forms.Label
    Friend WithEvents txtFTPURL As System.Windows.Forms.TextBox
    Friend WithEvents lblFTPUserID As System.Windows.Forms.Label
    Friend WithEvents txtFTPUserID As System.Windows.Forms.TextBox
    Friend WithEvents lblFTPPassword As System.Windows.Forms.Label
    Friend WithEvents txtFTPPassword As System.Windows.Forms.TextBox
    Friend WithEvents tpBackup As System.Windows.Forms.TabPage
    Friend WithEvents chkBackup As System.Windows.Forms.CheckBox
    Friend WithEvents lblBackupPath As System.Windows.Forms.Label
    Friend WithEvents txtBackupPath As System.Windows.Forms.TextBox
    Friend WithEvents btnBackupPath As System.Windows.Forms.Button
    Friend WithEvents tpMail As System.Windows.Forms.TabPage
    Friend WithEvents chkMail As System.Windows.Forms.CheckBox
    Friend WithEvents chkMailSSL As System.Windows.Forms.CheckBox
    Friend WithEvents lblMailName As System.Windows.Forms.Label
    Friend WithEvents txtMailName As System.Windows.Forms.TextBox
    Friend WithEvents lblMailID As System.Windows.Forms.Label
    Friend WithEvents txtMailID As System.Windows.Forms.TextBox
    Friend WithEvents lblMailHost As System.Windows.Forms.Label
    Friend WithEvents txtMailHost As System.Windows.Forms.TextBox
    Friend WithEvents lblMailPort As System.Windows.Forms.Label
    Friend WithEvents nudMailPort As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblMailPassword As System.Windows.Forms.Label
    Friend WithEvents txtMailPassword As System.Windows.Forms.TextBox
    Friend WithEvents tpSMS As System.Windows.Forms.TabPage
    Friend WithEvents chkSMS As System.Windows.Forms.CheckBox
    Friend WithEvents lblSMSURL As System.Windows.Forms.Label
    Friend WithEvents txtSMSURL As System.Windows.Forms.TextBox
    Friend WithEvents lblSMSUserID As System.Windows.Forms.Label
    Friend WithEvents txtSMSUserID As System.Windows.Forms.TextBox
    Friend WithEvents lblSMSPassword As System.Windows.Forms.Label
    Friend WithEvents txtSMSPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblSMSSenderID As System.Windows.Forms.Label
    Friend WithEvents txtSMSSenderID As System.Windows.Forms.TextBox
    Friend WithEvents tpFinancialYear As System.Windows.Forms.TabPage
    Friend WithEvents chkFinancialYear As System.Windows.Forms.CheckBox
    Friend WithEvents lblFYDay As System.Windows.Forms.Label
    Friend WithEvents nudFYDay As System.Windows.Forms.NumericUpDown
    Friend WithEvents lblFYMonth As System.Windows.Forms.Label
    Friend WithEvents nudFYMonth As System.Windows.Forms.NumericUpDown
End Class
