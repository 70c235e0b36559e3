<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRejectReason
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
        Me.tsRejectReason = New System.Windows.Forms.ToolStrip
        Me.btnNew = New System.Windows.Forms.ToolStripButton
        Me.tssNew = New System.Windows.Forms.ToolStripSeparator
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.tssSave = New System.Windows.Forms.ToolStripSeparator
        Me.btnDelete = New System.Windows.Forms.ToolStripButton
        Me.tssDelete = New System.Windows.Forms.ToolStripSeparator
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.lblRejectReason = New System.Windows.Forms.Label
        Me.txtRejectReason = New System.Windows.Forms.TextBox
        Me.epRjRsn = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.lblRejectedDates = New System.Windows.Forms.Label
        Me.clbRejectedDates = New System.Windows.Forms.CheckedListBox
        Me.chkSelectAll = New System.Windows.Forms.CheckBox
        Me.tsRejectReason.SuspendLayout()
        CType(Me.epRjRsn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tsRejectReason
        '
        Me.tsRejectReason.BackColor = System.Drawing.Color.White
        Me.tsRejectReason.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsRejectReason.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsRejectReason.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsRejectReason.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsRejectReason.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.tssNew, Me.btnSave, Me.tssSave, Me.btnDelete, Me.tssDelete, Me.btnClose})
        Me.tsRejectReason.Location = New System.Drawing.Point(0, 0)
        Me.tsRejectReason.Name = "tsRejectReason"
        Me.tsRejectReason.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsRejectReason.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsRejectReason.Size = New System.Drawing.Size(498, 54)
        Me.tsRejectReason.TabIndex = 35
        Me.tsRejectReason.Text = "ToolStrip"
        '
        'btnNew
        '
        Me.btnNew.Image = Global.TimeTracker.My.Resources.Resources.New2022
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnNew.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnNew.Size = New System.Drawing.Size(56, 40)
        Me.btnNew.Text = "New"
        Me.btnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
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
        Me.btnSave.Image = Global.TimeTracker.My.Resources.Resources.Ok2022
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnSave.Size = New System.Drawing.Size(47, 40)
        Me.btnSave.Text = "OK"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tssSave
        '
        Me.tssSave.Name = "tssSave"
        Me.tssSave.Size = New System.Drawing.Size(6, 44)
        Me.tssSave.Visible = False
        '
        'btnDelete
        '
        Me.btnDelete.Image = Global.TimeTracker.My.Resources.Resources.Delete2022
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnDelete.Size = New System.Drawing.Size(67, 40)
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnDelete.Visible = False
        '
        'tssDelete
        '
        Me.tssDelete.Name = "tssDelete"
        Me.tssDelete.Size = New System.Drawing.Size(6, 44)
        Me.tssDelete.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 40)
        Me.btnClose.Text = "r"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.ToolTipText = "Close"
        '
        'lblRejectReason
        '
        Me.lblRejectReason.AutoSize = True
        Me.lblRejectReason.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblRejectReason.Location = New System.Drawing.Point(33, 267)
        Me.lblRejectReason.Name = "lblRejectReason"
        Me.lblRejectReason.Size = New System.Drawing.Size(102, 16)
        Me.lblRejectReason.TabIndex = 36
        Me.lblRejectReason.Text = "Reject Reason *"
        '
        'txtRejectReason
        '
        Me.txtRejectReason.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txtRejectReason.Location = New System.Drawing.Point(145, 257)
        Me.txtRejectReason.MaxLength = 255
        Me.txtRejectReason.Multiline = True
        Me.txtRejectReason.Name = "txtRejectReason"
        Me.txtRejectReason.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRejectReason.Size = New System.Drawing.Size(307, 108)
        Me.txtRejectReason.TabIndex = 37
        '
        'epRjRsn
        '
        Me.epRjRsn.ContainerControl = Me
        '
        'lblRejectedDates
        '
        Me.lblRejectedDates.AutoSize = True
        Me.lblRejectedDates.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblRejectedDates.Location = New System.Drawing.Point(33, 123)
        Me.lblRejectedDates.Name = "lblRejectedDates"
        Me.lblRejectedDates.Size = New System.Drawing.Size(106, 16)
        Me.lblRejectedDates.TabIndex = 38
        Me.lblRejectedDates.Text = "Rejected Dates *"
        '
        'clbRejectedDates
        '
        Me.clbRejectedDates.CheckOnClick = True
        Me.clbRejectedDates.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.clbRejectedDates.ForeColor = System.Drawing.Color.Black
        Me.clbRejectedDates.FormattingEnabled = True
        Me.clbRejectedDates.Location = New System.Drawing.Point(145, 116)
        Me.clbRejectedDates.Name = "clbRejectedDates"
        Me.clbRejectedDates.Size = New System.Drawing.Size(307, 112)
        Me.clbRejectedDates.TabIndex = 39
        '
        'chkSelectAll
        '
        Me.chkSelectAll.BackColor = System.Drawing.Color.Transparent
        Me.chkSelectAll.Checked = True
        Me.chkSelectAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSelectAll.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.chkSelectAll.ForeColor = System.Drawing.Color.Black
        Me.chkSelectAll.Location = New System.Drawing.Point(145, 85)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(204, 25)
        Me.chkSelectAll.TabIndex = 40
        Me.chkSelectAll.Text = "Select All"
        Me.chkSelectAll.UseVisualStyleBackColor = False
        '
        'frmRejectReason
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(498, 394)
        Me.ControlBox = False
        Me.Controls.Add(Me.chkSelectAll)
        Me.Controls.Add(Me.clbRejectedDates)
        Me.Controls.Add(Me.lblRejectedDates)
        Me.Controls.Add(Me.txtRejectReason)
        Me.Controls.Add(Me.lblRejectReason)
        Me.Controls.Add(Me.tsRejectReason)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmRejectReason"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reject Reason"
        Me.tsRejectReason.ResumeLayout(False)
        Me.tsRejectReason.PerformLayout()
        CType(Me.epRjRsn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsRejectReason As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssNew As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssSave As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssDelete As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblRejectReason As System.Windows.Forms.Label
    Friend WithEvents txtRejectReason As System.Windows.Forms.TextBox
    Friend WithEvents epRjRsn As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblRejectedDates As System.Windows.Forms.Label
    Friend WithEvents clbRejectedDates As System.Windows.Forms.CheckedListBox
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
End Class
