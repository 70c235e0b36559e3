<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEncrypt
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
        Me.lblTitleEncrypt = New System.Windows.Forms.Label
        Me.lblScriptTitle = New System.Windows.Forms.Label
        Me.btnCopy = New System.Windows.Forms.Button
        Me.txtCopy = New System.Windows.Forms.TextBox
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.btnEncrypt = New System.Windows.Forms.Button
        Me.txtEncrypt = New System.Windows.Forms.TextBox
        Me.TlStrip = New System.Windows.Forms.ToolStrip
        Me.TlStrip.SuspendLayout()
        Me.SuspendLayout()
        '
        'lblTitleEncrypt
        '
        Me.lblTitleEncrypt.AutoSize = True
        Me.lblTitleEncrypt.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTitleEncrypt.Location = New System.Drawing.Point(68, 344)
        Me.lblTitleEncrypt.Name = "lblTitleEncrypt"
        Me.lblTitleEncrypt.Size = New System.Drawing.Size(84, 14)
        Me.lblTitleEncrypt.TabIndex = 1108
        Me.lblTitleEncrypt.Text = "Encrypt Script"
        '
        'lblScriptTitle
        '
        Me.lblScriptTitle.AutoSize = True
        Me.lblScriptTitle.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblScriptTitle.Location = New System.Drawing.Point(68, 66)
        Me.lblScriptTitle.Name = "lblScriptTitle"
        Me.lblScriptTitle.Size = New System.Drawing.Size(64, 14)
        Me.lblScriptTitle.TabIndex = 1107
        Me.lblScriptTitle.Text = "SQL Script"
        '
        'btnCopy
        '
        Me.btnCopy.BackColor = System.Drawing.Color.Gainsboro
        Me.btnCopy.FlatAppearance.BorderSize = 0
        Me.btnCopy.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnCopy.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnCopy.Location = New System.Drawing.Point(486, 536)
        Me.btnCopy.Name = "btnCopy"
        Me.btnCopy.Size = New System.Drawing.Size(181, 41)
        Me.btnCopy.TabIndex = 1106
        Me.btnCopy.Text = "Copy"
        Me.btnCopy.UseVisualStyleBackColor = False
        '
        'txtCopy
        '
        Me.txtCopy.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtCopy.BackColor = System.Drawing.Color.White
        Me.txtCopy.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtCopy.ForeColor = System.Drawing.Color.Black
        Me.txtCopy.Location = New System.Drawing.Point(67, 364)
        Me.txtCopy.Multiline = True
        Me.txtCopy.Name = "txtCopy"
        Me.txtCopy.Size = New System.Drawing.Size(966, 149)
        Me.txtCopy.TabIndex = 1105
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 23)
        Me.btnClose.Text = "r"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.ToolTipText = "Close (Esc)"
        '
        'btnEncrypt
        '
        Me.btnEncrypt.BackColor = System.Drawing.Color.Gainsboro
        Me.btnEncrypt.FlatAppearance.BorderSize = 0
        Me.btnEncrypt.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnEncrypt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnEncrypt.Location = New System.Drawing.Point(486, 255)
        Me.btnEncrypt.Name = "btnEncrypt"
        Me.btnEncrypt.Size = New System.Drawing.Size(181, 41)
        Me.btnEncrypt.TabIndex = 1104
        Me.btnEncrypt.Text = "Encrypt"
        Me.btnEncrypt.UseVisualStyleBackColor = False
        '
        'txtEncrypt
        '
        Me.txtEncrypt.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.txtEncrypt.BackColor = System.Drawing.Color.White
        Me.txtEncrypt.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtEncrypt.Location = New System.Drawing.Point(67, 87)
        Me.txtEncrypt.Multiline = True
        Me.txtEncrypt.Name = "txtEncrypt"
        Me.txtEncrypt.Size = New System.Drawing.Size(966, 149)
        Me.txtEncrypt.TabIndex = 1103
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnClose})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 6, 0, 6)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(1100, 37)
        Me.TlStrip.TabIndex = 1102
        '
        'frmEncrypt
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.AutoScroll = True
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1100, 596)
        Me.Controls.Add(Me.lblTitleEncrypt)
        Me.Controls.Add(Me.lblScriptTitle)
        Me.Controls.Add(Me.btnCopy)
        Me.Controls.Add(Me.txtCopy)
        Me.Controls.Add(Me.btnEncrypt)
        Me.Controls.Add(Me.txtEncrypt)
        Me.Controls.Add(Me.TlStrip)
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "frmEncrypt"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Encrypt"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents lblTitleEncrypt As System.Windows.Forms.Label
    Friend WithEvents lblScriptTitle As System.Windows.Forms.Label
    Friend WithEvents btnCopy As System.Windows.Forms.Button
    Friend WithEvents txtCopy As System.Windows.Forms.TextBox
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnEncrypt As System.Windows.Forms.Button
    Friend WithEvents txtEncrypt As System.Windows.Forms.TextBox
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
End Class
