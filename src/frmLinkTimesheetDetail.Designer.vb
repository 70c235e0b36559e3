<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLinkTimesheetDetail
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
        Me.btnOpenDialogBox = New System.Windows.Forms.Button
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.txtFileName = New System.Windows.Forms.TextBox
        Me.lblNotes = New System.Windows.Forms.Label
        Me.lblFileName = New System.Windows.Forms.Label
        Me.tsTimesheetLinkDetail = New System.Windows.Forms.ToolStrip
        Me.btnNew = New System.Windows.Forms.ToolStripButton
        Me.tssNew = New System.Windows.Forms.ToolStripSeparator
        Me.btnOK = New System.Windows.Forms.ToolStripButton
        Me.tssSave = New System.Windows.Forms.ToolStripSeparator
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.ttLTD = New System.Windows.Forms.ToolTip(Me.components)
        Me.epLTD = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tsTimesheetLinkDetail.SuspendLayout()
        CType(Me.epLTD, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnOpenDialogBox
        '
        Me.btnOpenDialogBox.BackColor = System.Drawing.Color.Transparent
        Me.btnOpenDialogBox.BackgroundImage = My.Resources.Resources.bFolder2022
        Me.btnOpenDialogBox.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnOpenDialogBox.FlatAppearance.BorderSize = 0
        Me.btnOpenDialogBox.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnOpenDialogBox.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnOpenDialogBox.ForeColor = System.Drawing.Color.Black
        Me.btnOpenDialogBox.Location = New System.Drawing.Point(558, 72)
        Me.btnOpenDialogBox.Name = "btnOpenDialogBox"
        Me.btnOpenDialogBox.Size = New System.Drawing.Size(22, 22)
        Me.btnOpenDialogBox.TabIndex = 46
        Me.ttLTD.SetToolTip(Me.btnOpenDialogBox, "Browse file")
        Me.btnOpenDialogBox.UseVisualStyleBackColor = False
        '
        'txtNotes
        '
        Me.txtNotes.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotes.ForeColor = System.Drawing.Color.Black
        Me.txtNotes.Location = New System.Drawing.Point(101, 105)
        Me.txtNotes.MaxLength = 255
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.txtNotes.Size = New System.Drawing.Size(479, 133)
        Me.txtNotes.TabIndex = 45
        '
        'txtFileName
        '
        Me.txtFileName.BackColor = System.Drawing.Color.White
        Me.txtFileName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtFileName.ForeColor = System.Drawing.Color.Black
        Me.txtFileName.Location = New System.Drawing.Point(101, 72)
        Me.txtFileName.MaxLength = 255
        Me.txtFileName.Name = "txtFileName"
        Me.txtFileName.ReadOnly = True
        Me.txtFileName.Size = New System.Drawing.Size(439, 23)
        Me.txtFileName.TabIndex = 44
        '
        'lblNotes
        '
        Me.lblNotes.AutoSize = True
        Me.lblNotes.BackColor = System.Drawing.Color.Transparent
        Me.lblNotes.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotes.Location = New System.Drawing.Point(20, 108)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(40, 16)
        Me.lblNotes.TabIndex = 43
        Me.lblNotes.Text = "Notes"
        '
        'lblFileName
        '
        Me.lblFileName.AutoSize = True
        Me.lblFileName.BackColor = System.Drawing.Color.Transparent
        Me.lblFileName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFileName.Location = New System.Drawing.Point(20, 75)
        Me.lblFileName.Name = "lblFileName"
        Me.lblFileName.Size = New System.Drawing.Size(77, 16)
        Me.lblFileName.TabIndex = 42
        Me.lblFileName.Text = "File Name *"
        '
        'tsTimesheetLinkDetail
        '
        Me.tsTimesheetLinkDetail.BackColor = System.Drawing.Color.Transparent
        Me.tsTimesheetLinkDetail.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsTimesheetLinkDetail.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsTimesheetLinkDetail.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsTimesheetLinkDetail.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsTimesheetLinkDetail.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.tssNew, Me.btnOK, Me.tssSave, Me.btnClose})
        Me.tsTimesheetLinkDetail.Location = New System.Drawing.Point(0, 0)
        Me.tsTimesheetLinkDetail.Name = "tsTimesheetLinkDetail"
        Me.tsTimesheetLinkDetail.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsTimesheetLinkDetail.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsTimesheetLinkDetail.Size = New System.Drawing.Size(622, 52)
        Me.tsTimesheetLinkDetail.TabIndex = 47
        '
        'btnNew
        '
        Me.btnNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNew.Image = My.Resources.Resources._New
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(26, 39)
        Me.btnNew.Text = "Clear"
        Me.btnNew.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnNew.Visible = False
        '
        'tssNew
        '
        Me.tssNew.Name = "tssNew"
        Me.tssNew.Size = New System.Drawing.Size(6, 42)
        Me.tssNew.Visible = False
        '
        'btnOK
        '
        Me.btnOK.Image = My.Resources.Resources.Ok2022
        Me.btnOK.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnOK.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnOK.Size = New System.Drawing.Size(47, 40)
        Me.btnOK.Text = "OK"
        Me.btnOK.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tssSave
        '
        Me.tssSave.Name = "tssSave"
        Me.tssSave.Size = New System.Drawing.Size(6, 42)
        Me.tssSave.Visible = False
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
        Me.btnClose.ToolTipText = "rClose"
        '
        'epLTD
        '
        Me.epLTD.ContainerControl = Me
        '
        'frmLinkTimesheetDetail
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(622, 263)
        Me.ControlBox = False
        Me.Controls.Add(Me.tsTimesheetLinkDetail)
        Me.Controls.Add(Me.btnOpenDialogBox)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.txtFileName)
        Me.Controls.Add(Me.lblNotes)
        Me.Controls.Add(Me.lblFileName)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmLinkTimesheetDetail"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Link Timesheet Detail"
        Me.tsTimesheetLinkDetail.ResumeLayout(False)
        Me.tsTimesheetLinkDetail.PerformLayout()
        CType(Me.epLTD, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents btnOpenDialogBox As System.Windows.Forms.Button
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents txtFileName As System.Windows.Forms.TextBox
    Friend WithEvents lblNotes As System.Windows.Forms.Label
    Friend WithEvents lblFileName As System.Windows.Forms.Label
    Friend WithEvents tsTimesheetLinkDetail As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssNew As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnOK As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssSave As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ttLTD As System.Windows.Forms.ToolTip
    Friend WithEvents epLTD As System.Windows.Forms.ErrorProvider
End Class
