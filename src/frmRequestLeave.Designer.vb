<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRequestLeave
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tsRequestLeave = New System.Windows.Forms.ToolStrip()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.tssNew = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.tssSave = New System.Windows.Forms.ToolStripSeparator()
        Me.btnDelete = New System.Windows.Forms.ToolStripButton()
        Me.tssDelete = New System.Windows.Forms.ToolStripSeparator()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel()
        Me.lblRequestLeaveList = New System.Windows.Forms.Label()
        Me.grdReqLeave = New System.Windows.Forms.DataGridView()
        Me.pnlRequest = New System.Windows.Forms.Panel()
        Me.lblAppliedDate = New System.Windows.Forms.Label()
        Me.dtpAppliedDate = New System.Windows.Forms.DateTimePicker()
        Me.lblLeave = New System.Windows.Forms.Label()
        Me.cboLeave = New System.Windows.Forms.ComboBox()
        Me.lblFromDate = New System.Windows.Forms.Label()
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker()
        Me.lblToDate = New System.Windows.Forms.Label()
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker()
        Me.chkHalfDay = New System.Windows.Forms.CheckBox()
        Me.lblNotes = New System.Windows.Forms.Label()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.epReqLeave = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tsRequestLeave.SuspendLayout()
        CType(Me.grdReqLeave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.pnlRequest.SuspendLayout()
        CType(Me.epReqLeave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tsRequestLeave
        '
        Me.tsRequestLeave.BackColor = System.Drawing.Color.White
        Me.tsRequestLeave.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsRequestLeave.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsRequestLeave.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsRequestLeave.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.tssNew, Me.btnSave, Me.tssSave, Me.btnDelete, Me.tssDelete, Me.btnClose, Me.tsptitle})
        Me.tsRequestLeave.Location = New System.Drawing.Point(0, 0)
        Me.tsRequestLeave.Name = "tsRequestLeave"
        Me.tsRequestLeave.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsRequestLeave.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsRequestLeave.Size = New System.Drawing.Size(1028, 54)
        Me.tsRequestLeave.TabIndex = 15
        '
        'btnNew
        '
        Me.btnNew.Image = My.Resources.Resources.New2022
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnNew.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnNew.Size = New System.Drawing.Size(55, 42)
        Me.btnNew.Text = "New"
        Me.btnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tssNew
        '
        Me.tssNew.Name = "tssNew"
        Me.tssNew.Size = New System.Drawing.Size(6, 44)
        Me.tssNew.Visible = False
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save2022
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnSave.Size = New System.Drawing.Size(55, 42)
        Me.btnSave.Text = "Save"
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
        Me.btnDelete.Image = My.Resources.Resources.Delete2022
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnDelete.Size = New System.Drawing.Size(64, 42)
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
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
        Me.btnClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 42)
        Me.btnClose.Text = "r"
        Me.btnClose.ToolTipText = "Close"
        '
        'tsptitle
        '
        Me.tsptitle.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsptitle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsptitle.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.tsptitle.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsptitle.Name = "tsptitle"
        Me.tsptitle.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tsptitle.Size = New System.Drawing.Size(130, 42)
        Me.tsptitle.Text = "Leave Request"
        '
        'lblRequestLeaveList
        '
        Me.lblRequestLeaveList.AutoSize = True
        Me.lblRequestLeaveList.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRequestLeaveList.Location = New System.Drawing.Point(24, 67)
        Me.lblRequestLeaveList.Name = "lblRequestLeaveList"
        Me.lblRequestLeaveList.Size = New System.Drawing.Size(124, 16)
        Me.lblRequestLeaveList.TabIndex = 16
        Me.lblRequestLeaveList.Text = "Leave Request List"
        '
        'grdReqLeave
        '
        Me.grdReqLeave.AllowUserToAddRows = False
        Me.grdReqLeave.AllowUserToDeleteRows = False
        Me.grdReqLeave.AllowUserToResizeRows = False
        Me.grdReqLeave.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdReqLeave.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.grdReqLeave.BackgroundColor = System.Drawing.Color.White
        Me.grdReqLeave.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdReqLeave.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdReqLeave.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdReqLeave.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdReqLeave.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdReqLeave.EnableHeadersVisualStyles = False
        Me.grdReqLeave.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdReqLeave.Location = New System.Drawing.Point(24, 90)
        Me.grdReqLeave.MultiSelect = False
        Me.grdReqLeave.Name = "grdReqLeave"
        Me.grdReqLeave.ReadOnly = True
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdReqLeave.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdReqLeave.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.grdReqLeave.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdReqLeave.RowTemplate.Height = 20
        Me.grdReqLeave.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdReqLeave.Size = New System.Drawing.Size(983, 340)
        Me.grdReqLeave.TabIndex = 38
        '
        'pnlRequest
        '
        Me.pnlRequest.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.pnlRequest.Controls.Add(Me.lblAppliedDate)
        Me.pnlRequest.Controls.Add(Me.dtpAppliedDate)
        Me.pnlRequest.Controls.Add(Me.lblLeave)
        Me.pnlRequest.Controls.Add(Me.cboLeave)
        Me.pnlRequest.Controls.Add(Me.lblFromDate)
        Me.pnlRequest.Controls.Add(Me.dtpFromDate)
        Me.pnlRequest.Controls.Add(Me.lblToDate)
        Me.pnlRequest.Controls.Add(Me.dtpToDate)
        Me.pnlRequest.Controls.Add(Me.chkHalfDay)
        Me.pnlRequest.Controls.Add(Me.lblNotes)
        Me.pnlRequest.Controls.Add(Me.txtNotes)
        Me.pnlRequest.Location = New System.Drawing.Point(24, 450)
        Me.pnlRequest.Name = "pnlRequest"
        Me.pnlRequest.Size = New System.Drawing.Size(600, 270)
        Me.pnlRequest.TabIndex = 39
        '
        'lblAppliedDate
        '
        Me.lblAppliedDate.AutoSize = True
        Me.lblAppliedDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAppliedDate.Location = New System.Drawing.Point(21, 14)
        Me.lblAppliedDate.Name = "lblAppliedDate"
        Me.lblAppliedDate.Size = New System.Drawing.Size(83, 16)
        Me.lblAppliedDate.TabIndex = 40
        Me.lblAppliedDate.Text = "Applied Date"
        '
        'dtpAppliedDate
        '
        Me.dtpAppliedDate.Enabled = False
        Me.dtpAppliedDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpAppliedDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpAppliedDate.Location = New System.Drawing.Point(114, 10)
        Me.dtpAppliedDate.Name = "dtpAppliedDate"
        Me.dtpAppliedDate.Size = New System.Drawing.Size(107, 23)
        Me.dtpAppliedDate.TabIndex = 41
        '
        'lblLeave
        '
        Me.lblLeave.AutoSize = True
        Me.lblLeave.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeave.Location = New System.Drawing.Point(21, 49)
        Me.lblLeave.Name = "lblLeave"
        Me.lblLeave.Size = New System.Drawing.Size(53, 16)
        Me.lblLeave.TabIndex = 42
        Me.lblLeave.Text = "Leave *"
        '
        'cboLeave
        '
        Me.cboLeave.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboLeave.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboLeave.FormattingEnabled = True
        Me.cboLeave.Location = New System.Drawing.Point(114, 45)
        Me.cboLeave.Name = "cboLeave"
        Me.cboLeave.Size = New System.Drawing.Size(250, 24)
        Me.cboLeave.TabIndex = 43
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFromDate.Location = New System.Drawing.Point(21, 85)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(69, 16)
        Me.lblFromDate.TabIndex = 44
        Me.lblFromDate.Text = "From Date"
        '
        'dtpFromDate
        '
        Me.dtpFromDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromDate.Location = New System.Drawing.Point(114, 81)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.Size = New System.Drawing.Size(107, 23)
        Me.dtpFromDate.TabIndex = 45
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToDate.Location = New System.Drawing.Point(240, 85)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(53, 16)
        Me.lblToDate.TabIndex = 46
        Me.lblToDate.Text = "To Date"
        '
        'dtpToDate
        '
        Me.dtpToDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToDate.Location = New System.Drawing.Point(305, 81)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.Size = New System.Drawing.Size(107, 23)
        Me.dtpToDate.TabIndex = 47
        '
        'chkHalfDay
        '
        Me.chkHalfDay.AutoSize = True
        Me.chkHalfDay.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkHalfDay.Location = New System.Drawing.Point(430, 83)
        Me.chkHalfDay.Name = "chkHalfDay"
        Me.chkHalfDay.Size = New System.Drawing.Size(75, 20)
        Me.chkHalfDay.TabIndex = 48
        Me.chkHalfDay.Text = "Half Day"
        Me.chkHalfDay.UseVisualStyleBackColor = True
        '
        'lblNotes
        '
        Me.lblNotes.AutoSize = True
        Me.lblNotes.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotes.Location = New System.Drawing.Point(21, 121)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(41, 16)
        Me.lblNotes.TabIndex = 49
        Me.lblNotes.Text = "Notes"
        '
        'txtNotes
        '
        Me.txtNotes.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotes.Location = New System.Drawing.Point(114, 117)
        Me.txtNotes.MaxLength = 255
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(401, 130)
        Me.txtNotes.TabIndex = 50
        '
        'epReqLeave
        '
        Me.epReqLeave.ContainerControl = Me
        '
        'frmRequestLeave
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me.pnlRequest)
        Me.Controls.Add(Me.grdReqLeave)
        Me.Controls.Add(Me.lblRequestLeaveList)
        Me.Controls.Add(Me.tsRequestLeave)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "frmRequestLeave"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Leave Request"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tsRequestLeave.ResumeLayout(False)
        Me.tsRequestLeave.PerformLayout()
        CType(Me.grdReqLeave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.pnlRequest.ResumeLayout(False)
        Me.pnlRequest.PerformLayout()
        CType(Me.epReqLeave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsRequestLeave As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssNew As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssSave As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssDelete As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lblRequestLeaveList As System.Windows.Forms.Label
    Friend WithEvents grdReqLeave As System.Windows.Forms.DataGridView
    Friend WithEvents pnlRequest As System.Windows.Forms.Panel
    Friend WithEvents lblAppliedDate As System.Windows.Forms.Label
    Friend WithEvents dtpAppliedDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblLeave As System.Windows.Forms.Label
    Friend WithEvents cboLeave As System.Windows.Forms.ComboBox
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents chkHalfDay As System.Windows.Forms.CheckBox
    Friend WithEvents lblNotes As System.Windows.Forms.Label
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents epReqLeave As System.Windows.Forms.ErrorProvider
End Class
