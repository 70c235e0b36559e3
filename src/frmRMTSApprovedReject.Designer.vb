<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRMTSApprovedReject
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
        Me.txtRejectReason = New System.Windows.Forms.TextBox
        Me.lblRejectReason = New System.Windows.Forms.Label
        Me.tsRejectReason = New System.Windows.Forms.ToolStrip
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.tssSave = New System.Windows.Forms.ToolStripSeparator
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.epRjRsn = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.clbRejectedDates = New System.Windows.Forms.CheckedListBox
        Me.lblRejectedDates = New System.Windows.Forms.Label
        Me.chkSelectAll = New System.Windows.Forms.CheckBox
        Me.tsRejectReason.SuspendLayout()
        CType(Me.epRjRsn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'txtRejectReason
        '
        Me.txtRejectReason.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRejectReason.Location = New System.Drawing.Point(145, 212)
        Me.txtRejectReason.MaxLength = 255
        Me.txtRejectReason.Multiline = True
        Me.txtRejectReason.Name = "txtRejectReason"
        Me.txtRejectReason.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRejectReason.Size = New System.Drawing.Size(297, 108)
        Me.txtRejectReason.TabIndex = 2
        '
        'lblRejectReason
        '
        Me.lblRejectReason.AutoSize = True
        Me.lblRejectReason.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRejectReason.Location = New System.Drawing.Point(27, 227)
        Me.lblRejectReason.Name = "lblRejectReason"
        Me.lblRejectReason.Size = New System.Drawing.Size(102, 16)
        Me.lblRejectReason.TabIndex = 42
        Me.lblRejectReason.Text = "Reject Reason *"
        '
        'tsRejectReason
        '
        Me.tsRejectReason.BackColor = System.Drawing.Color.White
        Me.tsRejectReason.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsRejectReason.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsRejectReason.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsRejectReason.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsRejectReason.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSave, Me.tssSave, Me.btnClose})
        Me.tsRejectReason.Location = New System.Drawing.Point(0, 0)
        Me.tsRejectReason.Name = "tsRejectReason"
        Me.tsRejectReason.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsRejectReason.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsRejectReason.Size = New System.Drawing.Size(479, 54)
        Me.tsRejectReason.TabIndex = 2
        '
        'btnSave
        '
        Me.btnSave.ForeColor = System.Drawing.Color.Black
        Me.btnSave.Image = My.Resources.Resources.Save2022
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnSave.Size = New System.Drawing.Size(57, 40)
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tssSave
        '
        Me.tssSave.Name = "tssSave"
        Me.tssSave.Size = New System.Drawing.Size(6, 44)
        Me.tssSave.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 40)
        Me.btnClose.Text = "r"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.ToolTipText = "Close"
        '
        'epRjRsn
        '
        Me.epRjRsn.ContainerControl = Me
        '
        'clbRejectedDates
        '
        Me.clbRejectedDates.CheckOnClick = True
        Me.clbRejectedDates.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.clbRejectedDates.ForeColor = System.Drawing.Color.Black
        Me.clbRejectedDates.FormattingEnabled = True
        Me.clbRejectedDates.Location = New System.Drawing.Point(145, 98)
        Me.clbRejectedDates.Name = "clbRejectedDates"
        Me.clbRejectedDates.Size = New System.Drawing.Size(297, 94)
        Me.clbRejectedDates.TabIndex = 1
        '
        'lblRejectedDates
        '
        Me.lblRejectedDates.AutoSize = True
        Me.lblRejectedDates.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRejectedDates.Location = New System.Drawing.Point(27, 110)
        Me.lblRejectedDates.Name = "lblRejectedDates"
        Me.lblRejectedDates.Size = New System.Drawing.Size(106, 16)
        Me.lblRejectedDates.TabIndex = 44
        Me.lblRejectedDates.Text = "Rejected Dates *"
        '
        'chkSelectAll
        '
        Me.chkSelectAll.BackColor = System.Drawing.Color.Transparent
        Me.chkSelectAll.Checked = True
        Me.chkSelectAll.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkSelectAll.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSelectAll.ForeColor = System.Drawing.Color.Black
        Me.chkSelectAll.Location = New System.Drawing.Point(145, 67)
        Me.chkSelectAll.Name = "chkSelectAll"
        Me.chkSelectAll.Size = New System.Drawing.Size(204, 25)
        Me.chkSelectAll.TabIndex = 0
        Me.chkSelectAll.Text = "Select All"
        Me.chkSelectAll.UseVisualStyleBackColor = False
        '
        'frmRMTSApprovedReject
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(479, 348)
        Me.Controls.Add(Me.txtRejectReason)
        Me.Controls.Add(Me.lblRejectReason)
        Me.Controls.Add(Me.tsRejectReason)
        Me.Controls.Add(Me.clbRejectedDates)
        Me.Controls.Add(Me.lblRejectedDates)
        Me.Controls.Add(Me.chkSelectAll)
        Me.MaximizeBox = False
        Me.Name = "frmRMTSApprovedReject"
        Me.Text = "Reject Timesheet"
        Me.tsRejectReason.ResumeLayout(False)
        Me.tsRejectReason.PerformLayout()
        CType(Me.epRjRsn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents txtRejectReason As System.Windows.Forms.TextBox
    Friend WithEvents lblRejectReason As System.Windows.Forms.Label
    Friend WithEvents tsRejectReason As System.Windows.Forms.ToolStrip
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssSave As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents epRjRsn As System.Windows.Forms.ErrorProvider
    Friend WithEvents clbRejectedDates As System.Windows.Forms.CheckedListBox
    Friend WithEvents lblRejectedDates As System.Windows.Forms.Label
    Friend WithEvents chkSelectAll As System.Windows.Forms.CheckBox
End Class
