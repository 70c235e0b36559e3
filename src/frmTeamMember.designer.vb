<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTeamMember
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.lblName = New System.Windows.Forms.Label
        Me.Cboemployee = New System.Windows.Forms.ComboBox
        Me.epTeamMember = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TlStrip = New System.Windows.Forms.ToolStrip
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.btnEmp = New System.Windows.Forms.Button
        Me.ttTeamMember = New System.Windows.Forms.ToolTip(Me.components)
        Me.clbEmployee = New System.Windows.Forms.CheckedListBox
        Me.chkSelectAll = New System.Windows.Forms.CheckBox
        CType(Me.epTeamMember, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.BackColor = System.Drawing.Color.DarkRed
        Me.lblName.ForeColor = System.Drawing.Color.White
        Me.lblName.Location = New System.Drawing.Point(20, 326)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(62, 13)
        Me.lblName.TabIndex = 0
        Me.lblName.Text = "Employee *"
        Me.lblName.Visible = False
        '
        'Cboemployee
        '
        Me.Cboemployee.BackColor = System.Drawing.Color.DarkRed
        Me.Cboemployee.ForeColor = System.Drawing.Color.White
        Me.Cboemployee.FormattingEnabled = True
        Me.Cboemployee.Location = New System.Drawing.Point(83, 323)
        Me.Cboemployee.Name = "Cboemployee"
        Me.Cboemployee.Size = New System.Drawing.Size(200, 21)
        Me.Cboemployee.TabIndex = 1
        Me.Cboemployee.Visible = False
        '
        'epTeamMember
        '
        Me.epTeamMember.ContainerControl = Me
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSave, Me.ToolStripSeparator4, Me.btnClose})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(454, 52)
        Me.TlStrip.TabIndex = 20
        '
        'btnSave
        '
        Me.btnSave.Image = Global.TimeTracker.My.Resources.Resources.Ok2022
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnSave.Size = New System.Drawing.Size(47, 40)
        Me.btnSave.Text = "OK"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 42)
        Me.ToolStripSeparator4.Visible = False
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
        'btnRefresh
        '
        Me.btnRefresh.BackColor = System.Drawing.Color.Transparent
        Me.btnRefresh.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnRefresh.Location = New System.Drawing.Point(125, 350)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(22, 22)
        Me.btnRefresh.TabIndex = 31
        Me.btnRefresh.Text = "R"
        Me.ttTeamMember.SetToolTip(Me.btnRefresh, "Refresh Employee List")
        Me.btnRefresh.UseVisualStyleBackColor = False
        Me.btnRefresh.Visible = False
        '
        'btnEmp
        '
        Me.btnEmp.BackColor = System.Drawing.Color.Transparent
        Me.btnEmp.Location = New System.Drawing.Point(96, 350)
        Me.btnEmp.Name = "btnEmp"
        Me.btnEmp.Size = New System.Drawing.Size(22, 22)
        Me.btnEmp.TabIndex = 30
        Me.btnEmp.Text = "+"
        Me.ttTeamMember.SetToolTip(Me.btnEmp, "Go to Employee Master")
        Me.btnEmp.UseVisualStyleBackColor = False
        Me.btnEmp.Visible = False
        '
        'clbEmployee
        '
        Me.clbEmployee.CheckOnClick = True
        Me.clbEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbEmployee.ForeColor = System.Drawing.Color.Black
        Me.clbEmployee.FormattingEnabled = True
        Me.clbEmployee.Location = New System.Drawing.Point(29, 96)
        Me.clbEmployee.Name = "clbEmployee"
        Me.clbEmployee.ScrollAlwaysVisible = True
        Me.clbEmployee.Size = New System.Drawing.Size(397, 220)
        Me.clbEmployee.TabIndex = 34
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelectAll.Location = New System.Drawing.Point(32, 67)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(87, 20)
        Me.chkSelectAll.TabIndex = 35
        Me.chkSelectAll.Text = "Select All"
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'frmTeamMember
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(454, 345)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkSelectAll)
        Me.Controls.Add(Me.clbEmployee)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.btnEmp)
        Me.Controls.Add(Me.TlStrip)
        Me.Controls.Add(Me.Cboemployee)
        Me.Controls.Add(Me.lblName)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmTeamMember"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Team Member"
        CType(Me.epTeamMember, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents Cboemployee As System.Windows.Forms.ComboBox
    Friend WithEvents epTeamMember As System.Windows.Forms.ErrorProvider
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnEmp As System.Windows.Forms.Button
    Friend WithEvents ttTeamMember As System.Windows.Forms.ToolTip
    Friend WithEvents clbEmployee As System.Windows.Forms.CheckedListBox
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
End Class
