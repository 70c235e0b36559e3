<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmDMSSettings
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
        Me.tsDMSSettings = New System.Windows.Forms.ToolStrip
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.lblattachments = New System.Windows.Forms.Label
        Me.lblattachment = New System.Windows.Forms.Label
        Me.lbllink = New System.Windows.Forms.Label
        Me.cboattachments = New System.Windows.Forms.ComboBox
        Me.cboattachment = New System.Windows.Forms.ComboBox
        Me.cbolink = New System.Windows.Forms.ComboBox
        Me.tsDMSSettings.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsDMSSettings
        '
        Me.tsDMSSettings.BackColor = System.Drawing.Color.White
        Me.tsDMSSettings.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSave, Me.ToolStripSeparator4, Me.btnClose})
        Me.tsDMSSettings.Location = New System.Drawing.Point(0, 0)
        Me.tsDMSSettings.Name = "tsDMSSettings"
        Me.tsDMSSettings.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsDMSSettings.Size = New System.Drawing.Size(530, 36)
        Me.tsDMSSettings.TabIndex = 15
        Me.tsDMSSettings.Text = "ToolStrip"
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(35, 33)
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 36)
        Me.ToolStripSeparator4.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Image = My.Resources.Resources.Close
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(37, 33)
        Me.btnClose.Text = "Close"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'lblattachments
        '
        Me.lblattachments.AutoSize = True
        Me.lblattachments.Location = New System.Drawing.Point(11, 62)
        Me.lblattachments.Name = "lblattachments"
        Me.lblattachments.Size = New System.Drawing.Size(101, 13)
        Me.lblattachments.TabIndex = 16
        Me.lblattachments.Text = "AttachmentSEnable"
        '
        'lblattachment
        '
        Me.lblattachment.AutoSize = True
        Me.lblattachment.Location = New System.Drawing.Point(11, 95)
        Me.lblattachment.Name = "lblattachment"
        Me.lblattachment.Size = New System.Drawing.Size(95, 13)
        Me.lblattachment.TabIndex = 17
        Me.lblattachment.Text = "AttachmentEnable"
        '
        'lbllink
        '
        Me.lbllink.AutoSize = True
        Me.lbllink.Location = New System.Drawing.Point(11, 128)
        Me.lbllink.Name = "lbllink"
        Me.lbllink.Size = New System.Drawing.Size(60, 13)
        Me.lbllink.TabIndex = 18
        Me.lbllink.Text = "Link Enable"
        '
        'cboattachments
        '
        Me.cboattachments.FormattingEnabled = True
        Me.cboattachments.Items.AddRange(New Object() {"False", "True"})
        Me.cboattachments.Location = New System.Drawing.Point(123, 59)
        Me.cboattachments.Name = "cboattachments"
        Me.cboattachments.Size = New System.Drawing.Size(126, 21)
        Me.cboattachments.TabIndex = 19
        '
        'cboattachment
        '
        Me.cboattachment.FormattingEnabled = True
        Me.cboattachment.Items.AddRange(New Object() {"False", "True"})
        Me.cboattachment.Location = New System.Drawing.Point(123, 92)
        Me.cboattachment.Name = "cboattachment"
        Me.cboattachment.Size = New System.Drawing.Size(126, 21)
        Me.cboattachment.TabIndex = 20
        '
        'cbolink
        '
        Me.cbolink.FormattingEnabled = True
        Me.cbolink.Items.AddRange(New Object() {"False", "True"})
        Me.cbolink.Location = New System.Drawing.Point(123, 125)
        Me.cbolink.Name = "cbolink"
        Me.cbolink.Size = New System.Drawing.Size(126, 21)
        Me.cbolink.TabIndex = 21
        '
        'frmDMSSettings
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(530, 197)
        Me.Controls.Add(Me.cbolink)
        Me.Controls.Add(Me.cboattachment)
        Me.Controls.Add(Me.cboattachments)
        Me.Controls.Add(Me.lbllink)
        Me.Controls.Add(Me.lblattachment)
        Me.Controls.Add(Me.lblattachments)
        Me.Controls.Add(Me.tsDMSSettings)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.Name = "frmDMSSettings"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "DMS Settings"
        Me.tsDMSSettings.ResumeLayout(False)
        Me.tsDMSSettings.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsDMSSettings As System.Windows.Forms.ToolStrip
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblattachments As System.Windows.Forms.Label
    Friend WithEvents lblattachment As System.Windows.Forms.Label
    Friend WithEvents lbllink As System.Windows.Forms.Label
    Friend WithEvents cboattachments As System.Windows.Forms.ComboBox
    Friend WithEvents cboattachment As System.Windows.Forms.ComboBox
    Friend WithEvents cbolink As System.Windows.Forms.ComboBox
End Class
