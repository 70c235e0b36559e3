<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSqlSettings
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
        Me.components = New System.ComponentModel.Container
        Me.tsSqlSettings = New System.Windows.Forms.ToolStrip
        Me.tsbVerify = New System.Windows.Forms.ToolStripButton
        Me.tsbSave = New System.Windows.Forms.ToolStripButton
        Me.tssSave = New System.Windows.Forms.ToolStripSeparator
        Me.tsbImport = New System.Windows.Forms.ToolStripButton
        Me.tssImport = New System.Windows.Forms.ToolStripSeparator
        Me.tsbExport = New System.Windows.Forms.ToolStripButton
        Me.tssExport = New System.Windows.Forms.ToolStripSeparator
        Me.tsbClose = New System.Windows.Forms.ToolStripButton
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripSplitButton
        Me.SwitchToOnlineSettingsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiMore = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsmiImport = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiExport = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiSwitchtoOnlineSettings = New System.Windows.Forms.ToolStripMenuItem
        Me.txtUserID = New System.Windows.Forms.TextBox
        Me.btnVerify = New System.Windows.Forms.Button
        Me.txtServer = New System.Windows.Forms.TextBox
        Me.txtDBName = New System.Windows.Forms.TextBox
        Me.txtPassword = New System.Windows.Forms.TextBox
        Me.lblServerName = New System.Windows.Forms.Label
        Me.lblDBName = New System.Windows.Forms.Label
        Me.lblPassword = New System.Windows.Forms.Label
        Me.lblUserID = New System.Windows.Forms.Label
        Me.epSQLSettings = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.txtDMSPath = New System.Windows.Forms.TextBox
        Me.lblDmsPath = New System.Windows.Forms.Label
        Me.btnChangeDMSPath = New System.Windows.Forms.Button
        Me.ttSqlSettings = New System.Windows.Forms.ToolTip(Me.components)
        Me.tsmiSTOS = New System.Windows.Forms.ToolStripMenuItem
        Me.tsSqlSettings.SuspendLayout()
        CType(Me.epSQLSettings, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tsSqlSettings
        '
        Me.tsSqlSettings.BackColor = System.Drawing.Color.White
        Me.tsSqlSettings.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsSqlSettings.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsSqlSettings.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsSqlSettings.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsSqlSettings.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbVerify, Me.tsbSave, Me.tssSave, Me.tsbImport, Me.tssImport, Me.tsbExport, Me.tssExport, Me.tsbClose, Me.ToolStripButton1, Me.tsmiMore})
        Me.tsSqlSettings.Location = New System.Drawing.Point(0, 0)
        Me.tsSqlSettings.Name = "tsSqlSettings"
        Me.tsSqlSettings.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsSqlSettings.Size = New System.Drawing.Size(619, 54)
        Me.tsSqlSettings.TabIndex = 17
        Me.tsSqlSettings.Text = "ToolStrip"
        '
        'tsbVerify
        '
        Me.tsbVerify.Image = My.Resources.Resources.Verify2022
        Me.tsbVerify.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsbVerify.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.tsbVerify.Name = "tsbVerify"
        Me.tsbVerify.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbVerify.Size = New System.Drawing.Size(62, 40)
        Me.tsbVerify.Text = "Verify"
        Me.tsbVerify.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsbSave
        '
        Me.tsbSave.Image = My.Resources.Resources.Save2022
        Me.tsbSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.tsbSave.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.tsbSave.Name = "tsbSave"
        Me.tsbSave.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbSave.Size = New System.Drawing.Size(57, 40)
        Me.tsbSave.Text = "Save"
        Me.tsbSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tssSave
        '
        Me.tssSave.Name = "tssSave"
        Me.tssSave.Size = New System.Drawing.Size(6, 44)
        Me.tssSave.Visible = False
        '
        'tsbImport
        '
        Me.tsbImport.Image = My.Resources.Resources.Fileimport
        Me.tsbImport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbImport.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.tsbImport.Name = "tsbImport"
        Me.tsbImport.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbImport.Size = New System.Drawing.Size(68, 40)
        Me.tsbImport.Text = "Import"
        Me.tsbImport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbImport.Visible = False
        '
        'tssImport
        '
        Me.tssImport.Name = "tssImport"
        Me.tssImport.Size = New System.Drawing.Size(6, 44)
        Me.tssImport.Visible = False
        '
        'tsbExport
        '
        Me.tsbExport.Image = My.Resources.Resources.Fileexport
        Me.tsbExport.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbExport.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.tsbExport.Name = "tsbExport"
        Me.tsbExport.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbExport.Size = New System.Drawing.Size(67, 40)
        Me.tsbExport.Text = "Export"
        Me.tsbExport.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbExport.Visible = False
        '
        'tssExport
        '
        Me.tssExport.Name = "tssExport"
        Me.tssExport.Size = New System.Drawing.Size(6, 44)
        Me.tssExport.Visible = False
        '
        'tsbClose
        '
        Me.tsbClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbClose.Font = New System.Drawing.Font("Webdings", 12.0!)
        Me.tsbClose.ForeColor = System.Drawing.Color.Black
        Me.tsbClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbClose.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.tsbClose.Name = "tsbClose"
        Me.tsbClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbClose.Size = New System.Drawing.Size(49, 40)
        Me.tsbClose.Text = "r"
        Me.tsbClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbClose.ToolTipText = "Close"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.SwitchToOnlineSettingsToolStripMenuItem})
        Me.ToolStripButton1.Image = My.Resources.Resources.gear
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.ToolStripButton1.Size = New System.Drawing.Size(85, 40)
        Me.ToolStripButton1.Text = "Options"
        Me.ToolStripButton1.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.ToolStripButton1.Visible = False
        '
        'SwitchToOnlineSettingsToolStripMenuItem
        '
        Me.SwitchToOnlineSettingsToolStripMenuItem.BackColor = System.Drawing.Color.White
        Me.SwitchToOnlineSettingsToolStripMenuItem.Name = "SwitchToOnlineSettingsToolStripMenuItem"
        Me.SwitchToOnlineSettingsToolStripMenuItem.Size = New System.Drawing.Size(211, 22)
        Me.SwitchToOnlineSettingsToolStripMenuItem.Text = "Switch to offline settings"
        '
        'tsmiMore
        '
        Me.tsmiMore.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiImport, Me.tsmiExport, Me.tsmiSwitchtoOnlineSettings})
        Me.tsmiMore.Image = My.Resources.Resources.options2022
        Me.tsmiMore.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsmiMore.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.tsmiMore.Name = "tsmiMore"
        Me.tsmiMore.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsmiMore.Size = New System.Drawing.Size(67, 40)
        Me.tsmiMore.Text = "More"
        Me.tsmiMore.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsmiMore.ToolTipText = "Smart Report (Ctrl S)"
        '
        'tsmiImport
        '
        Me.tsmiImport.BackColor = System.Drawing.Color.White
        Me.tsmiImport.Name = "tsmiImport"
        Me.tsmiImport.Size = New System.Drawing.Size(257, 22)
        Me.tsmiImport.Text = "Import"
        '
        'tsmiExport
        '
        Me.tsmiExport.BackColor = System.Drawing.Color.White
        Me.tsmiExport.Name = "tsmiExport"
        Me.tsmiExport.Size = New System.Drawing.Size(257, 22)
        Me.tsmiExport.Text = "Export"
        '
        'tsmiSwitchtoOnlineSettings
        '
        Me.tsmiSwitchtoOnlineSettings.BackColor = System.Drawing.Color.White
        Me.tsmiSwitchtoOnlineSettings.Name = "tsmiSwitchtoOnlineSettings"
        Me.tsmiSwitchtoOnlineSettings.Size = New System.Drawing.Size(257, 22)
        Me.tsmiSwitchtoOnlineSettings.Text = "Switch to Onpremise DB Settings"
        '
        'txtUserID
        '
        Me.txtUserID.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txtUserID.Location = New System.Drawing.Point(124, 150)
        Me.txtUserID.Name = "txtUserID"
        Me.txtUserID.Size = New System.Drawing.Size(469, 23)
        Me.txtUserID.TabIndex = 20
        '
        'btnVerify
        '
        Me.btnVerify.AutoSize = True
        Me.btnVerify.BackColor = System.Drawing.Color.Transparent
        Me.btnVerify.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnVerify.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnVerify.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnVerify.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.btnVerify.Location = New System.Drawing.Point(124, 239)
        Me.btnVerify.Name = "btnVerify"
        Me.btnVerify.Size = New System.Drawing.Size(75, 28)
        Me.btnVerify.TabIndex = 24
        Me.btnVerify.Text = "Verify"
        Me.btnVerify.UseVisualStyleBackColor = False
        Me.btnVerify.Visible = False
        '
        'txtServer
        '
        Me.txtServer.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txtServer.Location = New System.Drawing.Point(124, 90)
        Me.txtServer.Name = "txtServer"
        Me.txtServer.Size = New System.Drawing.Size(469, 23)
        Me.txtServer.TabIndex = 18
        '
        'txtDBName
        '
        Me.txtDBName.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txtDBName.Location = New System.Drawing.Point(124, 120)
        Me.txtDBName.Name = "txtDBName"
        Me.txtDBName.Size = New System.Drawing.Size(469, 23)
        Me.txtDBName.TabIndex = 19
        '
        'txtPassword
        '
        Me.txtPassword.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txtPassword.Location = New System.Drawing.Point(124, 180)
        Me.txtPassword.Name = "txtPassword"
        Me.txtPassword.Size = New System.Drawing.Size(469, 23)
        Me.txtPassword.TabIndex = 21
        Me.txtPassword.UseSystemPasswordChar = True
        '
        'lblServerName
        '
        Me.lblServerName.AutoSize = True
        Me.lblServerName.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblServerName.ForeColor = System.Drawing.Color.Black
        Me.lblServerName.Location = New System.Drawing.Point(23, 93)
        Me.lblServerName.Name = "lblServerName"
        Me.lblServerName.Size = New System.Drawing.Size(83, 16)
        Me.lblServerName.TabIndex = 22
        Me.lblServerName.Text = "Server Name"
        '
        'lblDBName
        '
        Me.lblDBName.AutoSize = True
        Me.lblDBName.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblDBName.ForeColor = System.Drawing.Color.Black
        Me.lblDBName.Location = New System.Drawing.Point(23, 123)
        Me.lblDBName.Name = "lblDBName"
        Me.lblDBName.Size = New System.Drawing.Size(98, 16)
        Me.lblDBName.TabIndex = 23
        Me.lblDBName.Text = "Database Name"
        '
        'lblPassword
        '
        Me.lblPassword.AutoSize = True
        Me.lblPassword.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblPassword.ForeColor = System.Drawing.Color.Black
        Me.lblPassword.Location = New System.Drawing.Point(23, 183)
        Me.lblPassword.Name = "lblPassword"
        Me.lblPassword.Size = New System.Drawing.Size(63, 16)
        Me.lblPassword.TabIndex = 26
        Me.lblPassword.Text = "Password"
        '
        'lblUserID
        '
        Me.lblUserID.AutoSize = True
        Me.lblUserID.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblUserID.ForeColor = System.Drawing.Color.Black
        Me.lblUserID.Location = New System.Drawing.Point(23, 153)
        Me.lblUserID.Name = "lblUserID"
        Me.lblUserID.Size = New System.Drawing.Size(50, 16)
        Me.lblUserID.TabIndex = 25
        Me.lblUserID.Text = "User ID"
        '
        'epSQLSettings
        '
        Me.epSQLSettings.ContainerControl = Me
        '
        'txtDMSPath
        '
        Me.txtDMSPath.Location = New System.Drawing.Point(131, 291)
        Me.txtDMSPath.Name = "txtDMSPath"
        Me.txtDMSPath.Size = New System.Drawing.Size(281, 21)
        Me.txtDMSPath.TabIndex = 27
        Me.txtDMSPath.Visible = False
        '
        'lblDmsPath
        '
        Me.lblDmsPath.AutoSize = True
        Me.lblDmsPath.ForeColor = System.Drawing.Color.Black
        Me.lblDmsPath.Location = New System.Drawing.Point(30, 294)
        Me.lblDmsPath.Name = "lblDmsPath"
        Me.lblDmsPath.Size = New System.Drawing.Size(53, 13)
        Me.lblDmsPath.TabIndex = 28
        Me.lblDmsPath.Text = "DMS Path"
        Me.lblDmsPath.Visible = False
        '
        'btnChangeDMSPath
        '
        Me.btnChangeDMSPath.BackColor = System.Drawing.Color.Transparent
        Me.btnChangeDMSPath.Location = New System.Drawing.Point(424, 289)
        Me.btnChangeDMSPath.Name = "btnChangeDMSPath"
        Me.btnChangeDMSPath.Size = New System.Drawing.Size(28, 23)
        Me.btnChangeDMSPath.TabIndex = 29
        Me.btnChangeDMSPath.Text = "..."
        Me.btnChangeDMSPath.UseVisualStyleBackColor = False
        Me.btnChangeDMSPath.Visible = False
        '
        'tsmiSTOS
        '
        Me.tsmiSTOS.BackColor = System.Drawing.Color.White
        Me.tsmiSTOS.Name = "tsmiSTOS"
        Me.tsmiSTOS.Size = New System.Drawing.Size(201, 22)
        Me.tsmiSTOS.Text = "Switch to online settings"
        '
        'frmSqlSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(619, 239)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnChangeDMSPath)
        Me.Controls.Add(Me.txtDMSPath)
        Me.Controls.Add(Me.lblDmsPath)
        Me.Controls.Add(Me.txtUserID)
        Me.Controls.Add(Me.btnVerify)
        Me.Controls.Add(Me.txtServer)
        Me.Controls.Add(Me.txtDBName)
        Me.Controls.Add(Me.txtPassword)
        Me.Controls.Add(Me.lblServerName)
        Me.Controls.Add(Me.lblDBName)
        Me.Controls.Add(Me.lblPassword)
        Me.Controls.Add(Me.lblUserID)
        Me.Controls.Add(Me.tsSqlSettings)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmSqlSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DB Settings"
        Me.tsSqlSettings.ResumeLayout(False)
        Me.tsSqlSettings.PerformLayout()
        CType(Me.epSQLSettings, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsSqlSettings As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssSave As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbImport As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssImport As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbExport As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssExport As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtUserID As System.Windows.Forms.TextBox
    Friend WithEvents btnVerify As System.Windows.Forms.Button
    Friend WithEvents txtServer As System.Windows.Forms.TextBox
    Friend WithEvents txtDBName As System.Windows.Forms.TextBox
    Friend WithEvents txtPassword As System.Windows.Forms.TextBox
    Friend WithEvents lblServerName As System.Windows.Forms.Label
    Friend WithEvents lblDBName As System.Windows.Forms.Label
    Friend WithEvents lblPassword As System.Windows.Forms.Label
    Friend WithEvents lblUserID As System.Windows.Forms.Label
    Friend WithEvents epSQLSettings As System.Windows.Forms.ErrorProvider
    Friend WithEvents txtDMSPath As System.Windows.Forms.TextBox
    Friend WithEvents lblDmsPath As System.Windows.Forms.Label
    Friend WithEvents btnChangeDMSPath As System.Windows.Forms.Button
    Friend WithEvents ttSqlSettings As System.Windows.Forms.ToolTip
    Friend WithEvents ToolStripButton1 As System.Windows.Forms.ToolStripSplitButton
    Friend WithEvents SwitchToOnlineSettingsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSTOS As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMore As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmiImport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiExport As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiSwitchtoOnlineSettings As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsbVerify As System.Windows.Forms.ToolStripButton
End Class
