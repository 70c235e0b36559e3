<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOTReason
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
        Me.tsOTReason = New System.Windows.Forms.ToolStrip
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.tssSave = New System.Windows.Forms.ToolStripSeparator
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.lblOTHrs = New System.Windows.Forms.Label
        Me.lblReason = New System.Windows.Forms.Label
        Me.cboOTReason = New System.Windows.Forms.ComboBox
        Me.lblHrsSpent = New System.Windows.Forms.Label
        Me.txtHrsSpent = New System.Windows.Forms.TextBox
        Me.lblDescription = New System.Windows.Forms.Label
        Me.txtDescription = New System.Windows.Forms.TextBox
        Me.ttOTReason = New System.Windows.Forms.ToolTip(Me.components)
        Me.epOTReason = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tsOTReason.SuspendLayout()
        CType(Me.epOTReason, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tsOTReason
        '
        Me.tsOTReason.BackColor = System.Drawing.Color.White
        Me.tsOTReason.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsOTReason.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsOTReason.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsOTReason.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSave, Me.tssSave, Me.btnClose})
        Me.tsOTReason.Location = New System.Drawing.Point(0, 0)
        Me.tsOTReason.Name = "tsOTReason"
        Me.tsOTReason.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsOTReason.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsOTReason.Size = New System.Drawing.Size(506, 54)
        Me.tsOTReason.TabIndex = 22
        Me.tsOTReason.Text = "ToolStrip"
        '
        'btnSave
        '
        Me.btnSave.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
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
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 40)
        Me.btnClose.Text = "r"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.ToolTipText = "Close"
        '
        'lblOTHrs
        '
        Me.lblOTHrs.AutoSize = True
        Me.lblOTHrs.BackColor = System.Drawing.Color.Transparent
        Me.lblOTHrs.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOTHrs.Location = New System.Drawing.Point(35, 70)
        Me.lblOTHrs.Name = "lblOTHrs"
        Me.lblOTHrs.Size = New System.Drawing.Size(65, 16)
        Me.lblOTHrs.TabIndex = 23
        Me.lblOTHrs.Text = "OT Hrs : "
        '
        'lblReason
        '
        Me.lblReason.AutoSize = True
        Me.lblReason.BackColor = System.Drawing.Color.Transparent
        Me.lblReason.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReason.Location = New System.Drawing.Point(35, 103)
        Me.lblReason.Name = "lblReason"
        Me.lblReason.Size = New System.Drawing.Size(61, 16)
        Me.lblReason.TabIndex = 24
        Me.lblReason.Text = "Reason *"
        '
        'cboOTReason
        '
        Me.cboOTReason.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboOTReason.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboOTReason.ForeColor = System.Drawing.Color.Black
        Me.cboOTReason.FormattingEnabled = True
        Me.cboOTReason.Location = New System.Drawing.Point(146, 100)
        Me.cboOTReason.Name = "cboOTReason"
        Me.cboOTReason.Size = New System.Drawing.Size(289, 24)
        Me.cboOTReason.TabIndex = 1
        '
        'lblHrsSpent
        '
        Me.lblHrsSpent.AutoSize = True
        Me.lblHrsSpent.BackColor = System.Drawing.Color.Transparent
        Me.lblHrsSpent.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHrsSpent.Location = New System.Drawing.Point(35, 136)
        Me.lblHrsSpent.Name = "lblHrsSpent"
        Me.lblHrsSpent.Size = New System.Drawing.Size(95, 16)
        Me.lblHrsSpent.TabIndex = 25
        Me.lblHrsSpent.Text = "Hours Spent *"
        '
        'txtHrsSpent
        '
        Me.txtHrsSpent.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHrsSpent.ForeColor = System.Drawing.Color.Black
        Me.txtHrsSpent.Location = New System.Drawing.Point(146, 133)
        Me.txtHrsSpent.MaxLength = 10
        Me.txtHrsSpent.Name = "txtHrsSpent"
        Me.txtHrsSpent.Size = New System.Drawing.Size(109, 23)
        Me.txtHrsSpent.TabIndex = 2
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.BackColor = System.Drawing.Color.Transparent
        Me.lblDescription.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.Location = New System.Drawing.Point(35, 169)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(74, 16)
        Me.lblDescription.TabIndex = 26
        Me.lblDescription.Text = "Description"
        '
        'txtDescription
        '
        Me.txtDescription.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.ForeColor = System.Drawing.Color.Black
        Me.txtDescription.Location = New System.Drawing.Point(146, 166)
        Me.txtDescription.MaxLength = 255
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(320, 100)
        Me.txtDescription.TabIndex = 3
        '
        'epOTReason
        '
        Me.epOTReason.ContainerControl = Me
        '
        'frmOTReason
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(506, 290)
        Me.ControlBox = False
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.txtHrsSpent)
        Me.Controls.Add(Me.lblHrsSpent)
        Me.Controls.Add(Me.cboOTReason)
        Me.Controls.Add(Me.lblReason)
        Me.Controls.Add(Me.lblOTHrs)
        Me.Controls.Add(Me.tsOTReason)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmOTReason"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Overtime Reason"
        Me.tsOTReason.ResumeLayout(False)
        Me.tsOTReason.PerformLayout()
        CType(Me.epOTReason, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsOTReason As System.Windows.Forms.ToolStrip
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssSave As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblOTHrs As System.Windows.Forms.Label
    Friend WithEvents lblReason As System.Windows.Forms.Label
    Friend WithEvents cboOTReason As System.Windows.Forms.ComboBox
    Friend WithEvents lblHrsSpent As System.Windows.Forms.Label
    Friend WithEvents txtHrsSpent As System.Windows.Forms.TextBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents ttOTReason As System.Windows.Forms.ToolTip
    Friend WithEvents epOTReason As System.Windows.Forms.ErrorProvider
End Class
