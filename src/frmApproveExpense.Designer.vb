<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmApproveExpense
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
        Me.tsApproveExpense = New System.Windows.Forms.ToolStrip()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.tssNew = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel()
        Me.grdAppExpense = New System.Windows.Forms.DataGridView()
        Me.epAppExpense = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.tsApproveExpense.SuspendLayout()
        CType(Me.grdAppExpense, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.epAppExpense, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tsApproveExpense
        '
        Me.tsApproveExpense.BackColor = System.Drawing.Color.White
        Me.tsApproveExpense.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsApproveExpense.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsApproveExpense.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsApproveExpense.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsApproveExpense.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.tssNew, Me.btnSave, Me.btnClose, Me.tsptitle})
        Me.tsApproveExpense.Location = New System.Drawing.Point(0, 0)
        Me.tsApproveExpense.Name = "tsApproveExpense"
        Me.tsApproveExpense.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsApproveExpense.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsApproveExpense.Size = New System.Drawing.Size(1028, 54)
        Me.tsApproveExpense.TabIndex = 14
        '
        'btnNew
        '
        Me.btnNew.Image = Global.TimeTracker.My.Resources.Resources.New2022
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
        Me.btnSave.Image = Global.TimeTracker.My.Resources.Resources.Save2022
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnSave.Size = New System.Drawing.Size(57, 40)
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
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
        'tsptitle
        '
        Me.tsptitle.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsptitle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsptitle.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.tsptitle.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsptitle.Name = "tsptitle"
        Me.tsptitle.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tsptitle.Size = New System.Drawing.Size(199, 42)
        Me.tsptitle.Text = "Approve Expense (RM)"
        '
        'grdAppExpense
        '
        Me.grdAppExpense.AllowUserToAddRows = False
        Me.grdAppExpense.AllowUserToDeleteRows = False
        Me.grdAppExpense.AllowUserToResizeRows = False
        Me.grdAppExpense.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdAppExpense.BackgroundColor = System.Drawing.Color.White
        Me.grdAppExpense.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdAppExpense.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdAppExpense.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdAppExpense.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdAppExpense.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdAppExpense.EnableHeadersVisualStyles = False
        Me.grdAppExpense.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdAppExpense.Location = New System.Drawing.Point(16, 90)
        Me.grdAppExpense.MultiSelect = False
        Me.grdAppExpense.Name = "grdAppExpense"
        Me.grdAppExpense.RowHeadersVisible = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        Me.grdAppExpense.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.grdAppExpense.RowTemplate.Height = 20
        Me.grdAppExpense.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.grdAppExpense.Size = New System.Drawing.Size(982, 633)
        Me.grdAppExpense.TabIndex = 37
        '
        'epAppExpense
        '
        Me.epAppExpense.ContainerControl = Me
        '
        'frmApproveExpense
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me.grdAppExpense)
        Me.Controls.Add(Me.tsApproveExpense)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "frmApproveExpense"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Approve Expense"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tsApproveExpense.ResumeLayout(False)
        Me.tsApproveExpense.PerformLayout()
        CType(Me.grdAppExpense, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.epAppExpense, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsApproveExpense As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssNew As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents grdAppExpense As System.Windows.Forms.DataGridView
    Friend WithEvents epAppExpense As System.Windows.Forms.ErrorProvider
End Class
