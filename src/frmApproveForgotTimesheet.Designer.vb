<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmApproveForgotTimesheet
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
        Me.tsAppFrgtTms = New System.Windows.Forms.ToolStrip()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.tssNew = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.tssSave = New System.Windows.Forms.ToolStripSeparator()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel()
        Me.grdAppFrgtTms = New System.Windows.Forms.DataGridView()
        Me.chkAppAll = New System.Windows.Forms.CheckBox()
        Me.epAppFrgtTms = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tsAppFrgtTms.SuspendLayout()
        CType(Me.grdAppFrgtTms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.epAppFrgtTms, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tsAppFrgtTms
        '
        Me.tsAppFrgtTms.BackColor = System.Drawing.Color.White
        Me.tsAppFrgtTms.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsAppFrgtTms.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsAppFrgtTms.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsAppFrgtTms.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsAppFrgtTms.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.tssNew, Me.btnSave, Me.tssSave, Me.btnClose, Me.tsptitle})
        Me.tsAppFrgtTms.Location = New System.Drawing.Point(0, 0)
        Me.tsAppFrgtTms.Name = "tsAppFrgtTms"
        Me.tsAppFrgtTms.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsAppFrgtTms.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsAppFrgtTms.Size = New System.Drawing.Size(1022, 54)
        Me.tsAppFrgtTms.TabIndex = 40
        '
        'btnNew
        '
        Me.btnNew.Image = My.Resources.Resources.New2022
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnNew.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnNew.Size = New System.Drawing.Size(56, 40)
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
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 40)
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
        Me.tsptitle.Size = New System.Drawing.Size(166, 42)
        Me.tsptitle.Text = "Reporting Manager" & Global.Microsoft.VisualBasic.ChrW(13) & Global.Microsoft.VisualBasic.ChrW(10) & "Approve Forgot Timesheet"
        '
        'grdAppFrgtTms
        '
        Me.grdAppFrgtTms.AllowUserToAddRows = False
        Me.grdAppFrgtTms.AllowUserToDeleteRows = False
        Me.grdAppFrgtTms.AllowUserToResizeRows = False
        Me.grdAppFrgtTms.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdAppFrgtTms.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.grdAppFrgtTms.BackgroundColor = System.Drawing.Color.White
        Me.grdAppFrgtTms.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdAppFrgtTms.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdAppFrgtTms.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdAppFrgtTms.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdAppFrgtTms.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdAppFrgtTms.EnableHeadersVisualStyles = False
        Me.grdAppFrgtTms.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdAppFrgtTms.Location = New System.Drawing.Point(18, 86)
        Me.grdAppFrgtTms.MultiSelect = False
        Me.grdAppFrgtTms.Name = "grdAppFrgtTms"
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdAppFrgtTms.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdAppFrgtTms.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.grdAppFrgtTms.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdAppFrgtTms.RowTemplate.Height = 20
        Me.grdAppFrgtTms.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdAppFrgtTms.Size = New System.Drawing.Size(986, 640)
        Me.grdAppFrgtTms.TabIndex = 1
        '
        'chkAppAll
        '
        Me.chkAppAll.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkAppAll.AutoSize = True
        Me.chkAppAll.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkAppAll.Location = New System.Drawing.Point(904, 60)
        Me.chkAppAll.Name = "chkAppAll"
        Me.chkAppAll.Size = New System.Drawing.Size(103, 20)
        Me.chkAppAll.TabIndex = 41
        Me.chkAppAll.Text = "Approve All"
        Me.chkAppAll.UseVisualStyleBackColor = True
        '
        'epAppFrgtTms
        '
        Me.epAppFrgtTms.ContainerControl = Me
        '
        'frmApproveForgotTimesheet
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1022, 746)
        Me.Controls.Add(Me.grdAppFrgtTms)
        Me.Controls.Add(Me.tsAppFrgtTms)
        Me.Controls.Add(Me.chkAppAll)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "frmApproveForgotTimesheet"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Approve Forgot Timesheet"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tsAppFrgtTms.ResumeLayout(False)
        Me.tsAppFrgtTms.PerformLayout()
        CType(Me.grdAppFrgtTms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.epAppFrgtTms, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsAppFrgtTms As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssNew As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssSave As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents grdAppFrgtTms As System.Windows.Forms.DataGridView
    Friend WithEvents chkAppAll As System.Windows.Forms.CheckBox
    Friend WithEvents epAppFrgtTms As System.Windows.Forms.ErrorProvider
End Class
