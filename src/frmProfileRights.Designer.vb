<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmProfileRights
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
        Me.grdProfile = New System.Windows.Forms.DataGridView()
        Me.tsProfile = New System.Windows.Forms.ToolStrip()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.tssNew = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.tssSave = New System.Windows.Forms.ToolStripSeparator()
        Me.btnDelete = New System.Windows.Forms.ToolStripButton()
        Me.tssDelete = New System.Windows.Forms.ToolStripSeparator()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel()
        Me.grdRights = New System.Windows.Forms.DataGridView()
        Me.lblRights = New System.Windows.Forms.Label()
        Me.lblProfileName = New System.Windows.Forms.Label()
        Me.txtProfileName = New System.Windows.Forms.TextBox()
        Me.lblProfileList = New System.Windows.Forms.Label()
        Me.epProfile = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.grdProfile, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdRights, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsProfile.SuspendLayout()
        CType(Me.epProfile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdProfile
        '
        Me.grdProfile.AllowUserToAddRows = False
        Me.grdProfile.AllowUserToDeleteRows = False
        Me.grdProfile.AllowUserToResizeRows = False
        Me.grdProfile.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdProfile.BackgroundColor = System.Drawing.Color.White
        Me.grdProfile.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdProfile.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.grdProfile.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdProfile.EnableHeadersVisualStyles = False
        Me.grdProfile.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdProfile.Location = New System.Drawing.Point(24, 80)
        Me.grdProfile.MultiSelect = False
        Me.grdProfile.Name = "grdProfile"
        Me.grdProfile.ReadOnly = True
        Me.grdProfile.RowHeadersVisible = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        Me.grdProfile.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.grdProfile.RowTemplate.Height = 20
        Me.grdProfile.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdProfile.Size = New System.Drawing.Size(980, 200)
        Me.grdProfile.TabIndex = 16
        '
        'tsProfile
        '
        Me.tsProfile.BackColor = System.Drawing.Color.White
        Me.tsProfile.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsProfile.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsProfile.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsProfile.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsProfile.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.tssNew, Me.btnSave, Me.tssSave, Me.btnDelete, Me.tssDelete, Me.btnClose, Me.tsptitle})
        Me.tsProfile.Location = New System.Drawing.Point(0, 0)
        Me.tsProfile.Name = "tsProfile"
        Me.tsProfile.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsProfile.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsProfile.Size = New System.Drawing.Size(1028, 52)
        Me.tsProfile.TabIndex = 18
        '
        'btnNew
        '
        Me.btnNew.Image = My.Resources.Resources.New2022
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnNew.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnNew.Size = New System.Drawing.Size(56, 40)
        Me.btnNew.Text = "New"
        Me.btnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tssNew
        '
        Me.tssNew.Name = "tssNew"
        Me.tssNew.Size = New System.Drawing.Size(6, 42)
        Me.tssNew.Visible = False
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Resources.Save2022
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnSave.Size = New System.Drawing.Size(57, 40)
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tssSave
        '
        Me.tssSave.Name = "tssSave"
        Me.tssSave.Size = New System.Drawing.Size(6, 42)
        Me.tssSave.Visible = False
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Resources.Delete2022
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnDelete.Size = New System.Drawing.Size(67, 40)
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tssDelete
        '
        Me.tssDelete.Name = "tssDelete"
        Me.tssDelete.Size = New System.Drawing.Size(6, 42)
        Me.tssDelete.Visible = False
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
        Me.btnClose.ToolTipText = "Close"
        '
        'tsptitle
        '
        Me.tsptitle.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsptitle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsptitle.Font = New System.Drawing.Font("Verdana", 18.0!)
        Me.tsptitle.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsptitle.Name = "tsptitle"
        Me.tsptitle.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tsptitle.Size = New System.Drawing.Size(190, 40)
        Me.tsptitle.Text = "Profile Rights"
        '
        'grdRights
        '
        Me.grdRights.AllowUserToAddRows = False
        Me.grdRights.AllowUserToDeleteRows = False
        Me.grdRights.AllowUserToResizeRows = False
        Me.grdRights.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdRights.BackgroundColor = System.Drawing.Color.White
        Me.grdRights.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdRights.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdRights.EnableHeadersVisualStyles = False
        Me.grdRights.Location = New System.Drawing.Point(24, 352)
        Me.grdRights.MultiSelect = False
        Me.grdRights.Name = "grdRights"
        Me.grdRights.RowHeadersVisible = False
        Me.grdRights.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.grdRights.RowTemplate.Height = 20
        Me.grdRights.Size = New System.Drawing.Size(980, 380)
        Me.grdRights.TabIndex = 3
        '
        'lblRights
        '
        Me.lblRights.AutoSize = True
        Me.lblRights.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRights.Location = New System.Drawing.Point(25, 333)
        Me.lblRights.Name = "lblRights"
        Me.lblRights.Size = New System.Drawing.Size(48, 16)
        Me.lblRights.TabIndex = 22
        Me.lblRights.Text = "Rights"
        '
        'lblProfileName
        '
        Me.lblProfileName.AutoSize = True
        Me.lblProfileName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProfileName.Location = New System.Drawing.Point(38, 297)
        Me.lblProfileName.Name = "lblProfileName"
        Me.lblProfileName.Size = New System.Drawing.Size(98, 16)
        Me.lblProfileName.TabIndex = 20
        Me.lblProfileName.Text = "Profile Name *"
        '
        'txtProfileName
        '
        Me.txtProfileName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtProfileName.Location = New System.Drawing.Point(167, 294)
        Me.txtProfileName.MaxLength = 100
        Me.txtProfileName.Name = "txtProfileName"
        Me.txtProfileName.Size = New System.Drawing.Size(249, 23)
        Me.txtProfileName.TabIndex = 2
        '
        'lblProfileList
        '
        Me.lblProfileList.AutoSize = True
        Me.lblProfileList.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProfileList.Location = New System.Drawing.Point(25, 61)
        Me.lblProfileList.Name = "lblProfileList"
        Me.lblProfileList.Size = New System.Drawing.Size(101, 16)
        Me.lblProfileList.TabIndex = 21
        Me.lblProfileList.Text = "Profile List"
        '
        'epProfile
        '
        Me.epProfile.ContainerControl = Me
        '
        'frmProfileRights
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me.lblProfileList)
        Me.Controls.Add(Me.txtProfileName)
        Me.Controls.Add(Me.lblProfileName)
        Me.Controls.Add(Me.grdRights)
        Me.Controls.Add(Me.lblRights)
        Me.Controls.Add(Me.tsProfile)
        Me.Controls.Add(Me.grdProfile)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "frmProfileRights"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Profile Rights"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdProfile, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdRights, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsProfile.ResumeLayout(False)
        Me.tsProfile.PerformLayout()
        CType(Me.epProfile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdProfile As System.Windows.Forms.DataGridView
    Friend WithEvents tsProfile As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssNew As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssSave As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssDelete As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents grdRights As System.Windows.Forms.DataGridView
    Friend WithEvents lblRights As System.Windows.Forms.Label
    Friend WithEvents lblProfileName As System.Windows.Forms.Label
    Friend WithEvents txtProfileName As System.Windows.Forms.TextBox
    Friend WithEvents lblProfileList As System.Windows.Forms.Label
    Friend WithEvents epProfile As System.Windows.Forms.ErrorProvider
End Class
