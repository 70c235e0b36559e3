<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPlannedLeaves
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
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.tsPlannedLeaves = New System.Windows.Forms.ToolStrip()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel()
        Me.lblEmpName = New System.Windows.Forms.Label()
        Me.grdPlannedLeaves = New System.Windows.Forms.DataGridView()
        Me.tsPlannedLeaves.SuspendLayout()
        CType(Me.grdPlannedLeaves, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tsPlannedLeaves
        '
        Me.tsPlannedLeaves.BackColor = System.Drawing.Color.White
        Me.tsPlannedLeaves.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsPlannedLeaves.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsPlannedLeaves.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsPlannedLeaves.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsPlannedLeaves.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnClose, Me.tsptitle})
        Me.tsPlannedLeaves.Location = New System.Drawing.Point(0, 0)
        Me.tsPlannedLeaves.Name = "tsPlannedLeaves"
        Me.tsPlannedLeaves.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsPlannedLeaves.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsPlannedLeaves.Size = New System.Drawing.Size(700, 54)
        Me.tsPlannedLeaves.TabIndex = 36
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
        Me.tsptitle.Size = New System.Drawing.Size(160, 42)
        Me.tsptitle.Text = "Planned Leaves"
        '
        'lblEmpName
        '
        Me.lblEmpName.AutoSize = True
        Me.lblEmpName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmpName.Location = New System.Drawing.Point(18, 64)
        Me.lblEmpName.Name = "lblEmpName"
        Me.lblEmpName.Size = New System.Drawing.Size(0, 16)
        Me.lblEmpName.TabIndex = 37
        '
        'grdPlannedLeaves
        '
        Me.grdPlannedLeaves.AllowUserToAddRows = False
        Me.grdPlannedLeaves.AllowUserToDeleteRows = False
        Me.grdPlannedLeaves.AllowUserToResizeRows = False
        Me.grdPlannedLeaves.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdPlannedLeaves.AutoSizeColumnsMode = System.Windows.Forms.DataGridViewAutoSizeColumnsMode.AllCells
        Me.grdPlannedLeaves.BackgroundColor = System.Drawing.Color.White
        Me.grdPlannedLeaves.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdPlannedLeaves.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdPlannedLeaves.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdPlannedLeaves.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdPlannedLeaves.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdPlannedLeaves.EnableHeadersVisualStyles = False
        Me.grdPlannedLeaves.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdPlannedLeaves.Location = New System.Drawing.Point(18, 86)
        Me.grdPlannedLeaves.MultiSelect = False
        Me.grdPlannedLeaves.Name = "grdPlannedLeaves"
        Me.grdPlannedLeaves.ReadOnly = True
        Me.grdPlannedLeaves.RowHeadersVisible = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        Me.grdPlannedLeaves.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.grdPlannedLeaves.RowTemplate.Height = 20
        Me.grdPlannedLeaves.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdPlannedLeaves.Size = New System.Drawing.Size(664, 376)
        Me.grdPlannedLeaves.TabIndex = 38
        '
        'frmPlannedLeaves
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(700, 480)
        Me.Controls.Add(Me.grdPlannedLeaves)
        Me.Controls.Add(Me.lblEmpName)
        Me.Controls.Add(Me.tsPlannedLeaves)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmPlannedLeaves"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Planned Leaves"
        Me.tsPlannedLeaves.ResumeLayout(False)
        Me.tsPlannedLeaves.PerformLayout()
        CType(Me.grdPlannedLeaves, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsPlannedLeaves As System.Windows.Forms.ToolStrip
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lblEmpName As System.Windows.Forms.Label
    Friend WithEvents grdPlannedLeaves As System.Windows.Forms.DataGridView
End Class
