<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmExpenseRejectReason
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
        Me.tsExpRejectReason = New System.Windows.Forms.ToolStrip
        Me.btnNew = New System.Windows.Forms.ToolStripButton
        Me.tssNew = New System.Windows.Forms.ToolStripSeparator
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.tssSave = New System.Windows.Forms.ToolStripSeparator
        Me.btnDelete = New System.Windows.Forms.ToolStripButton
        Me.tssDelete = New System.Windows.Forms.ToolStripSeparator
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.txtRejectReason = New System.Windows.Forms.TextBox
        Me.lblRejectReason = New System.Windows.Forms.Label
        Me.epRjRsn = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tsExpRejectReason.SuspendLayout()
        CType(Me.epRjRsn, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tsExpRejectReason
        '
        Me.tsExpRejectReason.BackColor = System.Drawing.Color.White
        Me.tsExpRejectReason.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsExpRejectReason.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsExpRejectReason.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsExpRejectReason.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.tssNew, Me.btnSave, Me.tssSave, Me.btnDelete, Me.tssDelete, Me.btnClose})
        Me.tsExpRejectReason.Location = New System.Drawing.Point(0, 0)
        Me.tsExpRejectReason.Name = "tsExpRejectReason"
        Me.tsExpRejectReason.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsExpRejectReason.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsExpRejectReason.Size = New System.Drawing.Size(524, 54)
        Me.tsExpRejectReason.TabIndex = 36
        '
        'btnNew
        '
        Me.btnNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNew.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.btnNew.Image = My.Resources.Resources._New
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnNew.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnNew.Size = New System.Drawing.Size(46, 40)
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
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.btnSave.Image = My.Resources.Resources.Ok2022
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
        Me.btnDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnDelete.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.btnDelete.Image = My.Resources.Resources.Delete
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnDelete.Size = New System.Drawing.Size(46, 40)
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
        'txtRejectReason
        '
        Me.txtRejectReason.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.txtRejectReason.Location = New System.Drawing.Point(128, 86)
        Me.txtRejectReason.MaxLength = 255
        Me.txtRejectReason.Multiline = True
        Me.txtRejectReason.Name = "txtRejectReason"
        Me.txtRejectReason.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRejectReason.Size = New System.Drawing.Size(370, 108)
        Me.txtRejectReason.TabIndex = 39
        '
        'lblRejectReason
        '
        Me.lblRejectReason.AutoSize = True
        Me.lblRejectReason.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.lblRejectReason.Location = New System.Drawing.Point(20, 102)
        Me.lblRejectReason.Name = "lblRejectReason"
        Me.lblRejectReason.Size = New System.Drawing.Size(102, 16)
        Me.lblRejectReason.TabIndex = 38
        Me.lblRejectReason.Text = "Reject Reason *"
        '
        'epRjRsn
        '
        Me.epRjRsn.ContainerControl = Me
        '
        'frmExpenseRejectReason
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(524, 231)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtRejectReason)
        Me.Controls.Add(Me.lblRejectReason)
        Me.Controls.Add(Me.tsExpRejectReason)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmExpenseRejectReason"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Reject Reason"
        Me.tsExpRejectReason.ResumeLayout(False)
        Me.tsExpRejectReason.PerformLayout()
        CType(Me.epRjRsn, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsExpRejectReason As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssNew As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssSave As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssDelete As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtRejectReason As System.Windows.Forms.TextBox
    Friend WithEvents lblRejectReason As System.Windows.Forms.Label
    Friend WithEvents epRjRsn As System.Windows.Forms.ErrorProvider
End Class
