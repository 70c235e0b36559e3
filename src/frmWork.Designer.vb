<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmWork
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Me.grdWork = New System.Windows.Forms.DataGridView()
        Me.tsWork = New System.Windows.Forms.ToolStrip()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.tssNew = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.tssSave = New System.Windows.Forms.ToolStripSeparator()
        Me.btnDelete = New System.Windows.Forms.ToolStripButton()
        Me.tssDelete = New System.Windows.Forms.ToolStripSeparator()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel()
        Me.btnShowSearch = New System.Windows.Forms.ToolStripButton()
        Me.grpsearch = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.uegbpWork = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.lblSWName = New System.Windows.Forms.Label()
        Me.txtSWName = New System.Windows.Forms.TextBox()
        Me.btnSearchClose = New System.Windows.Forms.Button()
        Me.btnShowAll = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.lblProject = New System.Windows.Forms.Label()
        Me.cboProject = New System.Windows.Forms.ComboBox()
        Me.lblWorkName = New System.Windows.Forms.Label()
        Me.txtWorkName = New System.Windows.Forms.TextBox()
        Me.lblWorkType = New System.Windows.Forms.Label()
        Me.cboWorkType = New System.Windows.Forms.ComboBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.chkIsActive = New System.Windows.Forms.CheckBox()
        Me.lblWorkList = New System.Windows.Forms.Label()
        Me.epWork = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.grdWork, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsWork.SuspendLayout()
        CType(Me.epWork, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpsearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpsearch.SuspendLayout()
        Me.uegbpWork.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdWork
        '
        Me.grdWork.AllowUserToAddRows = False
        Me.grdWork.AllowUserToDeleteRows = False
        Me.grdWork.AllowUserToResizeRows = False
        Me.grdWork.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdWork.BackgroundColor = System.Drawing.Color.White
        Me.grdWork.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdWork.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.grdWork.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdWork.EnableHeadersVisualStyles = False
        Me.grdWork.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdWork.Location = New System.Drawing.Point(24, 80)
        Me.grdWork.MultiSelect = False
        Me.grdWork.Name = "grdWork"
        Me.grdWork.ReadOnly = True
        Me.grdWork.RowHeadersVisible = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        Me.grdWork.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.grdWork.RowTemplate.Height = 20
        Me.grdWork.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdWork.Size = New System.Drawing.Size(980, 241)
        Me.grdWork.TabIndex = 16
        '
        'tsWork
        '
        Me.tsWork.BackColor = System.Drawing.Color.White
        Me.tsWork.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsWork.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsWork.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsWork.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsWork.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.tssNew, Me.btnSave, Me.tssSave, Me.btnDelete, Me.tssDelete, Me.btnClose, Me.tsptitle, Me.btnShowSearch})
        Me.tsWork.Location = New System.Drawing.Point(0, 0)
        Me.tsWork.Name = "tsWork"
        Me.tsWork.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsWork.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsWork.Size = New System.Drawing.Size(1028, 52)
        Me.tsWork.TabIndex = 18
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
        Me.tsptitle.Size = New System.Drawing.Size(80, 40)
        Me.tsptitle.Text = "Work"
        '
        'btnShowSearch
        '
        Me.btnShowSearch.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.btnShowSearch.ForeColor = System.Drawing.Color.Black
        Me.btnShowSearch.Image = My.Resources.Resources.Search2022
        Me.btnShowSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnShowSearch.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnShowSearch.Name = "btnShowSearch"
        Me.btnShowSearch.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnShowSearch.Size = New System.Drawing.Size(68, 40)
        Me.btnShowSearch.Text = "Search"
        Me.btnShowSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'grpsearch
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.grpsearch.ContentAreaAppearance = Appearance1
        Me.grpsearch.Controls.Add(Me.uegbpWork)
        Me.grpsearch.ExpandedSize = New System.Drawing.Size(337, 141)
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance2.ForeColor = System.Drawing.Color.White
        Me.grpsearch.HeaderExpandedAppearance = Appearance2
        Me.grpsearch.Location = New System.Drawing.Point(455, 12)
        Me.grpsearch.Name = "grpsearch"
        Me.grpsearch.Size = New System.Drawing.Size(337, 141)
        Me.grpsearch.TabIndex = 7
        Me.grpsearch.Text = "Search"
        Me.grpsearch.Visible = False
        '
        'uegbpWork
        '
        Me.uegbpWork.Controls.Add(Me.btnSearchClose)
        Me.uegbpWork.Controls.Add(Me.btnShowAll)
        Me.uegbpWork.Controls.Add(Me.btnSearch)
        Me.uegbpWork.Controls.Add(Me.txtSWName)
        Me.uegbpWork.Controls.Add(Me.lblSWName)
        Me.uegbpWork.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uegbpWork.Location = New System.Drawing.Point(3, 26)
        Me.uegbpWork.Name = "uegbpWork"
        Me.uegbpWork.Size = New System.Drawing.Size(331, 112)
        Me.uegbpWork.TabIndex = 0
        '
        'lblSWName
        '
        Me.lblSWName.AutoSize = True
        Me.lblSWName.BackColor = System.Drawing.Color.Transparent
        Me.lblSWName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSWName.Location = New System.Drawing.Point(15, 26)
        Me.lblSWName.Name = "lblSWName"
        Me.lblSWName.Size = New System.Drawing.Size(75, 16)
        Me.lblSWName.TabIndex = 0
        Me.lblSWName.Text = "Work Name"
        '
        'txtSWName
        '
        Me.txtSWName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSWName.Location = New System.Drawing.Point(102, 22)
        Me.txtSWName.Name = "txtSWName"
        Me.txtSWName.Size = New System.Drawing.Size(212, 23)
        Me.txtSWName.TabIndex = 2
        '
        'btnSearchClose
        '
        Me.btnSearchClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchClose.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.btnSearchClose.Location = New System.Drawing.Point(18, 66)
        Me.btnSearchClose.Name = "btnSearchClose"
        Me.btnSearchClose.Size = New System.Drawing.Size(75, 26)
        Me.btnSearchClose.TabIndex = 6
        Me.btnSearchClose.Text = "Close"
        '
        'btnShowAll
        '
        Me.btnShowAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowAll.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.btnShowAll.Location = New System.Drawing.Point(158, 66)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(75, 26)
        Me.btnShowAll.TabIndex = 5
        Me.btnShowAll.Text = "Show All "
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.btnSearch.ForeColor = System.Drawing.Color.White
        Me.btnSearch.Location = New System.Drawing.Point(239, 66)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 26)
        Me.btnSearch.TabIndex = 4
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'lblProject
        '
        Me.lblProject.AutoSize = True
        Me.lblProject.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProject.Location = New System.Drawing.Point(38, 354)
        Me.lblProject.Name = "lblProject"
        Me.lblProject.Size = New System.Drawing.Size(60, 16)
        Me.lblProject.TabIndex = 19
        Me.lblProject.Text = "Project *"
        '
        'cboProject
        '
        Me.cboProject.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboProject.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboProject.FormattingEnabled = True
        Me.cboProject.Location = New System.Drawing.Point(167, 351)
        Me.cboProject.Name = "cboProject"
        Me.cboProject.Size = New System.Drawing.Size(300, 24)
        Me.cboProject.TabIndex = 1
        '
        'lblWorkName
        '
        Me.lblWorkName.AutoSize = True
        Me.lblWorkName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWorkName.Location = New System.Drawing.Point(38, 389)
        Me.lblWorkName.Name = "lblWorkName"
        Me.lblWorkName.Size = New System.Drawing.Size(83, 16)
        Me.lblWorkName.TabIndex = 20
        Me.lblWorkName.Text = "Work Name *"
        '
        'txtWorkName
        '
        Me.txtWorkName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtWorkName.Location = New System.Drawing.Point(167, 386)
        Me.txtWorkName.MaxLength = 100
        Me.txtWorkName.Name = "txtWorkName"
        Me.txtWorkName.Size = New System.Drawing.Size(300, 23)
        Me.txtWorkName.TabIndex = 2
        '
        'lblWorkType
        '
        Me.lblWorkType.AutoSize = True
        Me.lblWorkType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWorkType.Location = New System.Drawing.Point(38, 424)
        Me.lblWorkType.Name = "lblWorkType"
        Me.lblWorkType.Size = New System.Drawing.Size(70, 16)
        Me.lblWorkType.TabIndex = 21
        Me.lblWorkType.Text = "Work Type"
        '
        'cboWorkType
        '
        Me.cboWorkType.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboWorkType.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboWorkType.FormattingEnabled = True
        Me.cboWorkType.Location = New System.Drawing.Point(167, 421)
        Me.cboWorkType.Name = "cboWorkType"
        Me.cboWorkType.Size = New System.Drawing.Size(300, 24)
        Me.cboWorkType.TabIndex = 3
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.Location = New System.Drawing.Point(38, 459)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(75, 16)
        Me.lblDescription.TabIndex = 22
        Me.lblDescription.Text = "Description"
        '
        'txtDescription
        '
        Me.txtDescription.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.Location = New System.Drawing.Point(167, 456)
        Me.txtDescription.MaxLength = 255
        Me.txtDescription.Multiline = True
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.Size = New System.Drawing.Size(300, 100)
        Me.txtDescription.TabIndex = 4
        '
        'chkIsActive
        '
        Me.chkIsActive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIsActive.Checked = True
        Me.chkIsActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIsActive.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIsActive.Location = New System.Drawing.Point(38, 566)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Size = New System.Drawing.Size(144, 25)
        Me.chkIsActive.TabIndex = 5
        Me.chkIsActive.Text = "Is Active"
        Me.chkIsActive.UseVisualStyleBackColor = True
        '
        'lblWorkList
        '
        Me.lblWorkList.AutoSize = True
        Me.lblWorkList.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblWorkList.Location = New System.Drawing.Point(25, 61)
        Me.lblWorkList.Name = "lblWorkList"
        Me.lblWorkList.Size = New System.Drawing.Size(101, 16)
        Me.lblWorkList.TabIndex = 21
        Me.lblWorkList.Text = "Work List"
        '
        'epWork
        '
        Me.epWork.ContainerControl = Me
        '
        'frmWork
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me.grpsearch)
        Me.Controls.Add(Me.lblWorkList)
        Me.Controls.Add(Me.chkIsActive)
        Me.Controls.Add(Me.txtDescription)
        Me.Controls.Add(Me.lblDescription)
        Me.Controls.Add(Me.cboWorkType)
        Me.Controls.Add(Me.lblWorkType)
        Me.Controls.Add(Me.txtWorkName)
        Me.Controls.Add(Me.lblWorkName)
        Me.Controls.Add(Me.cboProject)
        Me.Controls.Add(Me.lblProject)
        Me.Controls.Add(Me.tsWork)
        Me.Controls.Add(Me.grdWork)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Name = "frmWork"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Work"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdWork, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsWork.ResumeLayout(False)
        Me.tsWork.PerformLayout()
        CType(Me.epWork, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpsearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpsearch.ResumeLayout(False)
        Me.uegbpWork.ResumeLayout(False)
        Me.uegbpWork.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdWork As System.Windows.Forms.DataGridView
    Friend WithEvents tsWork As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssNew As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssSave As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssDelete As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lblProject As System.Windows.Forms.Label
    Friend WithEvents cboProject As System.Windows.Forms.ComboBox
    Friend WithEvents lblWorkName As System.Windows.Forms.Label
    Friend WithEvents txtWorkName As System.Windows.Forms.TextBox
    Friend WithEvents lblWorkType As System.Windows.Forms.Label
    Friend WithEvents cboWorkType As System.Windows.Forms.ComboBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents chkIsActive As System.Windows.Forms.CheckBox
    Friend WithEvents lblWorkList As System.Windows.Forms.Label
    Friend WithEvents epWork As System.Windows.Forms.ErrorProvider
    Friend WithEvents btnShowSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents grpsearch As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents uegbpWork As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents lblSWName As System.Windows.Forms.Label
    Friend WithEvents txtSWName As System.Windows.Forms.TextBox
    Friend WithEvents btnSearchClose As System.Windows.Forms.Button
    Friend WithEvents btnShowAll As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
End Class
