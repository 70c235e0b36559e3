<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEmpTask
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
        Me.lblEmpTask = New System.Windows.Forms.Label
        Me.cboEmpTask = New System.Windows.Forms.ComboBox
        Me.epEmpTask = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.TlStrip = New System.Windows.Forms.ToolStrip
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.btnRefresh = New System.Windows.Forms.Button
        Me.btnTask = New System.Windows.Forms.Button
        Me.ttEmpTask = New System.Windows.Forms.ToolTip(Me.components)
        Me.clbEmpTask = New System.Windows.Forms.CheckedListBox
        Me.chkSelectAll = New System.Windows.Forms.CheckBox
        CType(Me.epEmpTask, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblEmpTask
        '
        Me.lblEmpTask.AutoSize = True
        Me.lblEmpTask.Location = New System.Drawing.Point(35, 337)
        Me.lblEmpTask.Name = "lblEmpTask"
        Me.lblEmpTask.Size = New System.Drawing.Size(43, 14)
        Me.lblEmpTask.TabIndex = 5
        Me.lblEmpTask.Text = "Task *"
        Me.lblEmpTask.Visible = False
        '
        'cboEmpTask
        '
        Me.cboEmpTask.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboEmpTask.FormattingEnabled = True
        Me.cboEmpTask.Location = New System.Drawing.Point(84, 334)
        Me.cboEmpTask.Name = "cboEmpTask"
        Me.cboEmpTask.Size = New System.Drawing.Size(241, 22)
        Me.cboEmpTask.TabIndex = 4
        Me.cboEmpTask.Visible = False
        '
        'epEmpTask
        '
        Me.epEmpTask.ContainerControl = Me
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSave, Me.ToolStripSeparator4, Me.btnClose})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(447, 52)
        Me.TlStrip.TabIndex = 18
        Me.TlStrip.Text = "ToolStrip"
        '
        'btnSave
        '
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Image = My.Resources.Resources.Ok2022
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
        Me.btnRefresh.Location = New System.Drawing.Point(115, 363)
        Me.btnRefresh.Name = "btnRefresh"
        Me.btnRefresh.Size = New System.Drawing.Size(26, 24)
        Me.btnRefresh.TabIndex = 29
        Me.btnRefresh.Text = "R"
        Me.ttEmpTask.SetToolTip(Me.btnRefresh, "Refresh Task List")
        Me.btnRefresh.UseVisualStyleBackColor = False
        Me.btnRefresh.Visible = False
        '
        'btnTask
        '
        Me.btnTask.BackColor = System.Drawing.Color.Transparent
        Me.btnTask.Location = New System.Drawing.Point(84, 363)
        Me.btnTask.Name = "btnTask"
        Me.btnTask.Size = New System.Drawing.Size(26, 24)
        Me.btnTask.TabIndex = 28
        Me.btnTask.Text = "+"
        Me.ttEmpTask.SetToolTip(Me.btnTask, "Go to Task Master")
        Me.btnTask.UseVisualStyleBackColor = False
        Me.btnTask.Visible = False
        '
        'clbEmpTask
        '
        Me.clbEmpTask.CheckOnClick = True
        Me.clbEmpTask.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbEmpTask.ForeColor = System.Drawing.Color.Black
        Me.clbEmpTask.FormattingEnabled = True
        Me.clbEmpTask.Location = New System.Drawing.Point(23, 94)
        Me.clbEmpTask.Name = "clbEmpTask"
        Me.clbEmpTask.ScrollAlwaysVisible = True
        Me.clbEmpTask.Size = New System.Drawing.Size(397, 220)
        Me.clbEmpTask.TabIndex = 31
        '
        'chkSelectAll
        '
        Me.chkSelectAll.AutoSize = True
        Me.chkSelectAll.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelectAll.Location = New System.Drawing.Point(25, 66)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(87, 20)
        Me.chkSelectAll.TabIndex = 32
        Me.chkSelectAll.Text = "Select All"
        Me.chkSelectAll.UseVisualStyleBackColor = True
        '
        'frmEmpTask
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(7.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(447, 333)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkSelectAll)
        Me.Controls.Add(Me.clbEmpTask)
        Me.Controls.Add(Me.btnRefresh)
        Me.Controls.Add(Me.btnTask)
        Me.Controls.Add(Me.TlStrip)
        Me.Controls.Add(Me.lblEmpTask)
        Me.Controls.Add(Me.cboEmpTask)
        Me.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmEmpTask"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Task "
        CType(Me.epEmpTask, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblEmpTask As System.Windows.Forms.Label
    Friend WithEvents cboEmpTask As System.Windows.Forms.ComboBox
    Friend WithEvents epEmpTask As System.Windows.Forms.ErrorProvider
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnRefresh As System.Windows.Forms.Button
    Friend WithEvents btnTask As System.Windows.Forms.Button
    Friend WithEvents ttEmpTask As System.Windows.Forms.ToolTip
    Friend WithEvents clbEmpTask As System.Windows.Forms.CheckedListBox
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
End Class
