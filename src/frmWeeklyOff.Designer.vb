<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWeeklyOff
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
        Me.tsWeeklyOff = New System.Windows.Forms.ToolStrip
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.tssOK = New System.Windows.Forms.ToolStripSeparator
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.epWeeklyOff = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.lblDays = New System.Windows.Forms.Label
        Me.clbDays = New System.Windows.Forms.CheckedListBox
        Me.lblFromDate = New System.Windows.Forms.Label
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker
        Me.lblToDate = New System.Windows.Forms.Label
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker
        Me.tsWeeklyOff.SuspendLayout()
        CType(Me.epWeeklyOff, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tsWeeklyOff
        '
        Me.tsWeeklyOff.BackColor = System.Drawing.Color.White
        Me.tsWeeklyOff.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsWeeklyOff.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsWeeklyOff.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsWeeklyOff.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsWeeklyOff.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnSave, Me.tssOK, Me.btnClose})
        Me.tsWeeklyOff.Location = New System.Drawing.Point(0, 0)
        Me.tsWeeklyOff.Name = "tsWeeklyOff"
        Me.tsWeeklyOff.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsWeeklyOff.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsWeeklyOff.Size = New System.Drawing.Size(431, 53)
        Me.tsWeeklyOff.TabIndex = 19
        Me.tsWeeklyOff.Text = "ToolStrip"
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Ok2022
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(27, 40)
        Me.btnSave.Text = "OK"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tssOK
        '
        Me.tssOK.Name = "tssOK"
        Me.tssOK.Size = New System.Drawing.Size(6, 43)
        Me.tssOK.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(29, 40)
        Me.btnClose.Text = "r"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.ToolTipText = "Close"
        '
        'epWeeklyOff
        '
        Me.epWeeklyOff.ContainerControl = Me
        '
        'lblDays
        '
        Me.lblDays.AutoSize = True
        Me.lblDays.Location = New System.Drawing.Point(22, 72)
        Me.lblDays.Name = "lblDays"
        Me.lblDays.Size = New System.Drawing.Size(66, 13)
        Me.lblDays.TabIndex = 31
        Me.lblDays.Text = "Weekly Off *"
        '
        'clbDays
        '
        Me.clbDays.CheckOnClick = True
        Me.clbDays.FormattingEnabled = True
        Me.clbDays.Items.AddRange(New Object() {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday"})
        Me.clbDays.Location = New System.Drawing.Point(98, 72)
        Me.clbDays.Name = "clbDays"
        Me.clbDays.Size = New System.Drawing.Size(251, 116)
        Me.clbDays.TabIndex = 30
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Location = New System.Drawing.Point(22, 203)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(57, 13)
        Me.lblFromDate.TabIndex = 32
        Me.lblFromDate.Text = "From Date"
        '
        'dtpFromDate
        '
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromDate.Location = New System.Drawing.Point(98, 199)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.Size = New System.Drawing.Size(251, 21)
        Me.dtpFromDate.TabIndex = 33
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Location = New System.Drawing.Point(22, 235)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(45, 13)
        Me.lblToDate.TabIndex = 34
        Me.lblToDate.Text = "To Date"
        '
        'dtpToDate
        '
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToDate.Location = New System.Drawing.Point(98, 231)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.Size = New System.Drawing.Size(251, 21)
        Me.dtpToDate.TabIndex = 35
        '
        'frmWeeklyOff
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(431, 275)
        Me.ControlBox = False
        Me.Controls.Add(Me.dtpToDate)
        Me.Controls.Add(Me.lblToDate)
        Me.Controls.Add(Me.dtpFromDate)
        Me.Controls.Add(Me.lblFromDate)
        Me.Controls.Add(Me.clbDays)
        Me.Controls.Add(Me.lblDays)
        Me.Controls.Add(Me.tsWeeklyOff)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmWeeklyOff"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Weekly Off"
        Me.tsWeeklyOff.ResumeLayout(False)
        Me.tsWeeklyOff.PerformLayout()
        CType(Me.epWeeklyOff, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsWeeklyOff As System.Windows.Forms.ToolStrip
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssOK As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents epWeeklyOff As System.Windows.Forms.ErrorProvider
    Friend WithEvents lblDays As System.Windows.Forms.Label
    Friend WithEvents clbDays As System.Windows.Forms.CheckedListBox
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
End Class
