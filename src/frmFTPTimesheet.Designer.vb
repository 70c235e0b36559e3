<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmFTPTimesheet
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
        Me.tsTimesheetFTP = New System.Windows.Forms.ToolStrip
        Me.btnNew = New System.Windows.Forms.ToolStripButton
        Me.tssNew = New System.Windows.Forms.ToolStripSeparator
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.tssSave = New System.Windows.Forms.ToolStripSeparator
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.lblFileName = New System.Windows.Forms.Label
        Me.lblNotes = New System.Windows.Forms.Label
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.btnOpenDialogBox = New System.Windows.Forms.Button
        Me.ttTimesheetFTP = New System.Windows.Forms.ToolTip(Me.components)
        Me.epFTPTimesheet = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tsTimesheetFTP.SuspendLayout()
        CType(Me.epFTPTimesheet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tsTimesheetFTP
        '
        Me.tsTimesheetFTP.BackColor = System.Drawing.Color.White
        Me.tsTimesheetFTP.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsTimesheetFTP.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsTimesheetFTP.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsTimesheetFTP.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.tssNew, Me.btnSave, Me.tssSave, Me.btnClose})
        Me.tsTimesheetFTP.Location = New System.Drawing.Point(0, 0)
        Me.tsTimesheetFTP.Name = "tsTimesheetFTP"
        Me.tsTimesheetFTP.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsTimesheetFTP.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsTimesheetFTP.Size = New System.Drawing.Size(506, 54)
        Me.tsTimesheetFTP.TabIndex = 22
        Me.tsTimesheetFTP.Text = "ToolStrip"
        '
        'btnNew
        '
        Me.btnNew.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnNew.Image = My.Resources.Resources.New2022
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNew.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnNew.Size = New System.Drawing.Size(57, 40)
        Me.btnNew.Text = "Clear"
        Me.btnNew.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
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
        'lblFileName
        '
        Me.lblFileName.AutoSize = True
        Me.lblFileName.BackColor = System.Drawing.Color.Transparent
        Me.lblFileName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileName.Location = New System.Drawing.Point(35, 78)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(77, 16)
        Me.lblFileName.TabIndex = 23
        Me.lblFileName.Text = "File Name *"
        '
        'lblNotes
        '
        Me.lblNotes.AutoSize = True
        Me.lblNotes.BackColor = System.Drawing.Color.Transparent
        Me.lblNotes.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotes.Location = New System.Drawing.Point(36, 112)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(40, 16)
        Me.lblNotes.TabIndex = 24
        Me.lblNotes.Text = "Notes"
        '
        'txtFileName
        '
        Me.txtFileName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFileName.ForeColor = System.Drawing.Color.Black
        Me.txtFileName.Location = New System.Drawing.Point(115, 75)
        Me.txtFileName.MaxLength = 255
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.ReadOnly = True
        Me.txtFileName.Size = New System.Drawing.Size(320, 23)
        Me.txtFileName.TabIndex = 25
        '
        'txtNotes
        '
        Me.txtNotes.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotes.ForeColor = System.Drawing.Color.Black
        Me.txtNotes.Location = New System.Drawing.Point(115, 106)
        Me.txtNotes.MaxLength = 255
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtNotes.Size = New System.Drawing.Size(351, 114)
        Me.txtNotes.TabIndex = 26
        '
        'btnOpenDialogBox
        '
        Me.btnOpenDialogBox.BackColor = System.Drawing.Color.Transparent
        Me.btnOpenDialogBox.BackgroundImage = My.Resources.Resources.bFolder2022
        Me.btnOpenDialogBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOpenDialogBox.FlatAppearance.BorderSize = 0
        Me.btnOpenDialogBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOpenDialogBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenDialogBox.Location = New System.Drawing.Point(446, 76)
        Me.btnOpenDialogBox.Name = "btnOpenDialogBox"
        Me.btnOpenDialogBox.Size = New System.Drawing.Size(20, 20)
        Me.btnOpenDialogBox.TabIndex = 36
        Me.ttTimesheetFTP.SetToolTip(Me.btnOpenDialogBox, "Browse file")
        Me.btnOpenDialogBox.UseVisualStyleBackColor = False
        '
        'epFTPTimesheet
        '
        Me.epFTPTimesheet.ContainerControl = Me
        '
        'frmFTPTimesheet
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(506, 242)
        Me.ControlBox = False
        Me.Controls.Add(Me.btnOpenDialogBox)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.txtFileName)
        Me.Controls.Add(Me.lblNotes)
        Me.Controls.Add(Me.lblFileName)
        Me.Controls.Add(Me.tsTimesheetFTP)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmFTPTimesheet"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Timesheet Attachment (S)"
        Me.tsTimesheetFTP.ResumeLayout(False)
        Me.tsTimesheetFTP.PerformLayout()
        CType(Me.epFTPTimesheet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsTimesheetFTP As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssNew As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssSave As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents lblNotes As System.Windows.Forms.Label
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents btnOpenDialogBox As System.Windows.Forms.Button
    Friend WithEvents ttTimesheetFTP As System.Windows.Forms.ToolTip
    Friend WithEvents epFTPTimesheet As System.Windows.Forms.ErrorProvider
End Class
