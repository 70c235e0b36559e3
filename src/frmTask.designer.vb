<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmTask
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmTask))
        Me.utpcGeneral = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.lblNotes = New System.Windows.Forms.Label()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtTask = New System.Windows.Forms.TextBox()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.chkIIWH = New System.Windows.Forms.CheckBox()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.chkForwardCapture = New System.Windows.Forms.CheckBox()
        Me.chkIsActive = New System.Windows.Forms.CheckBox()
        Me.utpcEmpDetails = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnMnuEmployeeDetails = New System.Windows.Forms.Button()
        Me.lblEmployeeDetails = New System.Windows.Forms.Label()
        Me.grdTEmployee = New System.Windows.Forms.DataGridView()
        Me.btnEmpDelete = New System.Windows.Forms.Button()
        Me.btnAdd = New System.Windows.Forms.Button()
        Me.grdTask = New System.Windows.Forms.DataGridView()
        Me.TlStrip = New System.Windows.Forms.ToolStrip()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnDelete = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.btnShowSearch = New System.Windows.Forms.ToolStripButton()
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel()
        Me.epTask = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.grpSearch = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.uepEmployeeDetails = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.btnSearchClose = New System.Windows.Forms.Button()
        Me.btnshowAll = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.txtName_search = New System.Windows.Forms.TextBox()
        Me.lblSearchName = New System.Windows.Forms.Label()
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.UltraTabPageControl2 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.utcTask = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ttTask = New System.Windows.Forms.ToolTip(Me.components)
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lbltskDetails = New System.Windows.Forms.Label()
        Me.lbltsk = New System.Windows.Forms.Label()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.lbltk = New System.Windows.Forms.Label()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.lblTaskList = New System.Windows.Forms.Label()
        Me.cmsEmployeeDetails = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiEDadd = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEDdelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.utpcGeneral.SuspendLayout()
        Me.utpcEmpDetails.SuspendLayout()
        CType(Me.grdTEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdTask, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlStrip.SuspendLayout()
        CType(Me.epTask, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpSearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpSearch.SuspendLayout()
        Me.uepEmployeeDetails.SuspendLayout()
        CType(Me.utcTask, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcTask.SuspendLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        Me.cmsEmployeeDetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'utpcGeneral
        '
        Me.utpcGeneral.AutoScroll = True
        Me.utpcGeneral.Controls.Add(Me.lblNotes)
        Me.utpcGeneral.Controls.Add(Me.lblName)
        Me.utpcGeneral.Controls.Add(Me.txtTask)
        Me.utpcGeneral.Controls.Add(Me.txtNotes)
        Me.utpcGeneral.Controls.Add(Me.lblDescription)
        Me.utpcGeneral.Controls.Add(Me.chkIIWH)
        Me.utpcGeneral.Controls.Add(Me.txtDescription)
        Me.utpcGeneral.Controls.Add(Me.chkForwardCapture)
        Me.utpcGeneral.Controls.Add(Me.chkIsActive)
        Me.utpcGeneral.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpcGeneral.Name = "utpcGeneral"
        Me.utpcGeneral.Size = New System.Drawing.Size(961, 360)
        '
        'lblNotes
        '
        Me.lblNotes.AutoSize = True
        Me.lblNotes.BackColor = System.Drawing.Color.Transparent
        Me.lblNotes.ForeColor = System.Drawing.Color.Black
        Me.lblNotes.Location = New System.Drawing.Point(29, 227)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(40, 16)
        Me.lblNotes.TabIndex = 28
        Me.lblNotes.Text = "Notes"
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.BackColor = System.Drawing.Color.Transparent
        Me.lblName.ForeColor = System.Drawing.Color.Black
        Me.lblName.Location = New System.Drawing.Point(29, 41)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(84, 16)
        Me.lblName.TabIndex = 17
        Me.lblName.Text = "Task Name *"
        '
        'txtTask
        '
        Me.txtTask.ForeColor = System.Drawing.Color.Black
        Me.txtTask.Location = New System.Drawing.Point(154, 38)
        Me.txtTask.MaxLength = 50
        Me.txtTask.Name = "txtTask"
        Me.txtTask.Size = New System.Drawing.Size(289, 23)
        Me.txtTask.TabIndex = 1
        '
        'txtNotes
        '
        Me.txtNotes.ForeColor = System.Drawing.Color.Black
        Me.txtNotes.Location = New System.Drawing.Point(154, 210)
        Me.txtNotes.MaxLength = 255
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(289, 79)
        Me.txtNotes.TabIndex = 3
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.BackColor = System.Drawing.Color.Transparent
        Me.lblDescription.ForeColor = System.Drawing.Color.Black
        Me.lblDescription.Location = New System.Drawing.Point(29, 128)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(71, 16)
        Me.lblDescription.TabIndex = 18
        Me.lblDescription.Text = "Description"
        '
        'chkIIWH
        '
        Me.chkIIWH.BackColor = System.Drawing.Color.Transparent
        Me.chkIIWH.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIIWH.Checked = True
        Me.chkIIWH.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIIWH.ForeColor = System.Drawing.Color.Black
        Me.chkIIWH.Location = New System.Drawing.Point(29, 95)
        Me.chkIIWH.Name = "chkIIWH"
        Me.chkIIWH.Size = New System.Drawing.Size(140, 25)
        Me.chkIIWH.TabIndex = 6
        Me.chkIIWH.Text = "Include In Work Hours"
        Me.chkIIWH.UseVisualStyleBackColor = False
        '
        'txtDescription
        '
        Me.txtDescription.ForeColor = System.Drawing.Color.Black
        Me.txtDescription.Location = New System.Drawing.Point(154, 125)
        Me.txtDescription.MaxLength = 255
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(289, 75)
        Me.txtDescription.TabIndex = 2
        '
        'chkForwardCapture
        '
        Me.chkForwardCapture.BackColor = System.Drawing.Color.Transparent
        Me.chkForwardCapture.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkForwardCapture.ForeColor = System.Drawing.Color.Black
        Me.chkForwardCapture.Location = New System.Drawing.Point(29, 67)
        Me.chkForwardCapture.Name = "chkForwardCapture"
        Me.chkForwardCapture.Size = New System.Drawing.Size(140, 25)
        Me.chkForwardCapture.TabIndex = 5
        Me.chkForwardCapture.Text = "Forward Capture"
        Me.chkForwardCapture.UseVisualStyleBackColor = False
        '
        'chkIsActive
        '
        Me.chkIsActive.BackColor = System.Drawing.Color.Transparent
        Me.chkIsActive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIsActive.Checked = True
        Me.chkIsActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIsActive.ForeColor = System.Drawing.Color.Black
        Me.chkIsActive.Location = New System.Drawing.Point(29, 295)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Size = New System.Drawing.Size(140, 25)
        Me.chkIsActive.TabIndex = 4
        Me.chkIsActive.Text = "Is Active"
        Me.chkIsActive.UseVisualStyleBackColor = False
        '
        'utpcEmpDetails
        '
        Me.utpcEmpDetails.AutoScroll = True
        Me.utpcEmpDetails.Controls.Add(Me.btnMnuEmployeeDetails)
        Me.utpcEmpDetails.Controls.Add(Me.lblEmployeeDetails)
        Me.utpcEmpDetails.Controls.Add(Me.grdTEmployee)
        Me.utpcEmpDetails.Location = New System.Drawing.Point(1, 24)
        Me.utpcEmpDetails.Name = "utpcEmpDetails"
        Me.utpcEmpDetails.Size = New System.Drawing.Size(961, 360)
        '
        'btnMnuEmployeeDetails
        '
        Me.btnMnuEmployeeDetails.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMnuEmployeeDetails.BackgroundImage = My.Resources.Resources.more2022
        Me.btnMnuEmployeeDetails.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMnuEmployeeDetails.FlatAppearance.BorderSize = 0
        Me.btnMnuEmployeeDetails.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnMnuEmployeeDetails.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMnuEmployeeDetails.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMnuEmployeeDetails.ForeColor = System.Drawing.Color.Black
        Me.btnMnuEmployeeDetails.Location = New System.Drawing.Point(905, 36)
        Me.btnMnuEmployeeDetails.Name = "btnMnuEmployeeDetails"
        Me.btnMnuEmployeeDetails.Size = New System.Drawing.Size(24, 24)
        Me.btnMnuEmployeeDetails.TabIndex = 633
        Me.btnMnuEmployeeDetails.UseVisualStyleBackColor = True
        '
        'lblEmployeeDetails
        '
        Me.lblEmployeeDetails.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblEmployeeDetails.ForeColor = System.Drawing.Color.Black
        Me.lblEmployeeDetails.Location = New System.Drawing.Point(29, 41)
        Me.lblEmployeeDetails.Name = "lblEmployeeDetails"
        Me.lblEmployeeDetails.Size = New System.Drawing.Size(191, 19)
        Me.lblEmployeeDetails.TabIndex = 24
        Me.lblEmployeeDetails.Text = "Employee Details"
        '
        'grdTEmployee
        '
        Me.grdTEmployee.AllowUserToAddRows = False
        Me.grdTEmployee.AllowUserToDeleteRows = False
        Me.grdTEmployee.AllowUserToResizeRows = False
        Me.grdTEmployee.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdTEmployee.BackgroundColor = System.Drawing.Color.White
        Me.grdTEmployee.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdTEmployee.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdTEmployee.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdTEmployee.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdTEmployee.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdTEmployee.EnableHeadersVisualStyles = False
        Me.grdTEmployee.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdTEmployee.Location = New System.Drawing.Point(32, 63)
        Me.grdTEmployee.MultiSelect = False
        Me.grdTEmployee.Name = "grdTEmployee"
        Me.grdTEmployee.ReadOnly = True
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdTEmployee.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdTEmployee.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.grdTEmployee.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdTEmployee.RowTemplate.Height = 20
        Me.grdTEmployee.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdTEmployee.Size = New System.Drawing.Size(900, 275)
        Me.grdTEmployee.TabIndex = 19
        '
        'btnEmpDelete
        '
        Me.btnEmpDelete.BackColor = System.Drawing.Color.DarkRed
        Me.btnEmpDelete.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEmpDelete.FlatAppearance.BorderSize = 0
        Me.btnEmpDelete.Location = New System.Drawing.Point(409, 313)
        Me.btnEmpDelete.Name = "btnEmpDelete"
        Me.btnEmpDelete.Size = New System.Drawing.Size(63, 23)
        Me.btnEmpDelete.TabIndex = 623
        Me.btnEmpDelete.Text = "Delete"
        Me.ttTask.SetToolTip(Me.btnEmpDelete, "Delete Employee")
        Me.btnEmpDelete.UseVisualStyleBackColor = False
        Me.btnEmpDelete.Visible = False
        '
        'btnAdd
        '
        Me.btnAdd.BackColor = System.Drawing.Color.DarkRed
        Me.btnAdd.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAdd.FlatAppearance.BorderSize = 0
        Me.btnAdd.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAdd.Location = New System.Drawing.Point(340, 313)
        Me.btnAdd.Name = "btnAdd"
        Me.btnAdd.Size = New System.Drawing.Size(63, 23)
        Me.btnAdd.TabIndex = 622
        Me.btnAdd.Text = "Add"
        Me.ttTask.SetToolTip(Me.btnAdd, "Add Employee")
        Me.btnAdd.UseVisualStyleBackColor = False
        Me.btnAdd.Visible = False
        '
        'grdTask
        '
        Me.grdTask.AllowUserToAddRows = False
        Me.grdTask.AllowUserToDeleteRows = False
        Me.grdTask.AllowUserToResizeRows = False
        Me.grdTask.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdTask.BackgroundColor = System.Drawing.Color.White
        Me.grdTask.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdTask.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdTask.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdTask.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.grdTask.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdTask.EnableHeadersVisualStyles = False
        Me.grdTask.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdTask.Location = New System.Drawing.Point(35, 86)
        Me.grdTask.MultiSelect = False
        Me.grdTask.Name = "grdTask"
        Me.grdTask.ReadOnly = True
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdTask.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.grdTask.RowHeadersVisible = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        Me.grdTask.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.grdTask.RowTemplate.Height = 20
        Me.grdTask.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdTask.Size = New System.Drawing.Size(963, 228)
        Me.grdTask.TabIndex = 0
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.ToolStripSeparator1, Me.btnSave, Me.ToolStripSeparator4, Me.btnDelete, Me.ToolStripSeparator2, Me.btnClose, Me.btnShowSearch, Me.tsptitle})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(1028, 52)
        Me.TlStrip.TabIndex = 13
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
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 42)
        Me.ToolStripSeparator1.Visible = False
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
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 42)
        Me.ToolStripSeparator4.Visible = False
        '
        'btnDelete
        '
        Me.btnDelete.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.btnDelete.ForeColor = System.Drawing.Color.Black
        Me.btnDelete.Image = My.Resources.Resources.Delete2022
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnDelete.Size = New System.Drawing.Size(67, 40)
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 42)
        Me.ToolStripSeparator2.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!)
        Me.btnClose.ForeColor = System.Drawing.Color.Black
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 40)
        Me.btnClose.Text = "r"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.ToolTipText = "Close"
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
        'tsptitle
        '
        Me.tsptitle.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsptitle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsptitle.Font = New System.Drawing.Font("Verdana", 18.0!)
        Me.tsptitle.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsptitle.Name = "tsptitle"
        Me.tsptitle.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tsptitle.Size = New System.Drawing.Size(71, 40)
        Me.tsptitle.Text = "Task"
        '
        'epTask
        '
        Me.epTask.ContainerControl = Me
        '
        'grpSearch
        '
        Appearance7.BackColor = System.Drawing.Color.White
        Appearance7.BackColor2 = System.Drawing.Color.White
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance7.FontData.Name = "Tahoma"
        Appearance7.FontData.SizeInPoints = 12.0!
        Me.grpSearch.Appearance = Appearance7
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance13.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance13.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grpSearch.ContentAreaAppearance = Appearance13
        Me.grpSearch.Controls.Add(Me.uepEmployeeDetails)
        Me.grpSearch.ExpandedSize = New System.Drawing.Size(361, 146)
        Me.grpSearch.ExpansionIndicator = CType(3, Infragistics.Win.Misc.GroupBoxExpansionIndicator)
        Me.grpSearch.ExpansionIndicatorCollapsed = My.Resources.Resources.Search_w_2022
        Me.grpSearch.ExpansionIndicatorExpanded = My.Resources.Resources.Search_w_2022
        Me.grpSearch.ForeColor = System.Drawing.Color.Black
        Appearance14.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance14.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance14.ForeColor = System.Drawing.Color.Black
        Me.grpSearch.HeaderAppearance = Appearance14
        Me.grpSearch.HeaderBorderStyle = CType(15, Infragistics.Win.UIElementBorderStyle)
        Me.grpSearch.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance16.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance16.FontData.BoldAsString = "False"
        Appearance16.ForeColor = System.Drawing.Color.White
        Me.grpSearch.HeaderCollapsedAppearance = Appearance16
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance17.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance17.FontData.BoldAsString = "False"
        Appearance17.ForeColor = System.Drawing.Color.White
        Me.grpSearch.HeaderExpandedAppearance = Appearance17
        Appearance15.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.grpSearch.HeaderHotTrackingAppearance = Appearance15
        Me.grpSearch.Location = New System.Drawing.Point(466, 12)
        Me.grpSearch.Name = "grpSearch"
        Me.grpSearch.Size = New System.Drawing.Size(361, 146)
        Me.grpSearch.TabIndex = 9
        Me.grpSearch.Text = "Search"
        Me.grpSearch.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.grpSearch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.grpSearch.ViewStyle = CType(3, Infragistics.Win.Misc.GroupBoxViewStyle)
        Me.grpSearch.Visible = False
        '
        'uepEmployeeDetails
        '
        Me.uepEmployeeDetails.Controls.Add(Me.btnSearchClose)
        Me.uepEmployeeDetails.Controls.Add(Me.btnshowAll)
        Me.uepEmployeeDetails.Controls.Add(Me.btnSearch)
        Me.uepEmployeeDetails.Controls.Add(Me.txtName_search)
        Me.uepEmployeeDetails.Controls.Add(Me.lblSearchName)
        Me.uepEmployeeDetails.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uepEmployeeDetails.Location = New System.Drawing.Point(3, 26)
        Me.uepEmployeeDetails.Name = "uepEmployeeDetails"
        Me.uepEmployeeDetails.Size = New System.Drawing.Size(355, 117)
        Me.uepEmployeeDetails.TabIndex = 0
        '
        'btnSearchClose
        '
        Me.btnSearchClose.BackColor = System.Drawing.Color.White
        Me.btnSearchClose.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnSearchClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnSearchClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchClose.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.btnSearchClose.ForeColor = System.Drawing.Color.Black
        Me.btnSearchClose.Location = New System.Drawing.Point(16, 69)
        Me.btnSearchClose.Name = "btnSearchClose"
        Me.btnSearchClose.Size = New System.Drawing.Size(75, 26)
        Me.btnSearchClose.TabIndex = 67
        Me.btnSearchClose.Text = "Close"
        Me.btnSearchClose.UseVisualStyleBackColor = False
        '
        'btnshowAll
        '
        Me.btnshowAll.BackColor = System.Drawing.Color.White
        Me.btnshowAll.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnshowAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnshowAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnshowAll.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.btnshowAll.ForeColor = System.Drawing.Color.Black
        Me.btnshowAll.Location = New System.Drawing.Point(178, 69)
        Me.btnshowAll.Name = "btnshowAll"
        Me.btnshowAll.Size = New System.Drawing.Size(75, 26)
        Me.btnshowAll.TabIndex = 3
        Me.btnshowAll.Text = "Show All"
        Me.btnshowAll.UseVisualStyleBackColor = False
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnSearch.FlatAppearance.BorderSize = 0
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.btnSearch.ForeColor = System.Drawing.Color.White
        Me.btnSearch.Location = New System.Drawing.Point(259, 69)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 26)
        Me.btnSearch.TabIndex = 2
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'txtName_search
        '
        Me.txtName_search.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName_search.Location = New System.Drawing.Point(92, 24)
        Me.txtName_search.Name = "txtName_search"
        Me.txtName_search.Size = New System.Drawing.Size(242, 23)
        Me.txtName_search.TabIndex = 1
        '
        'lblSearchName
        '
        Me.lblSearchName.AutoSize = True
        Me.lblSearchName.BackColor = System.Drawing.Color.Transparent
        Me.lblSearchName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSearchName.Location = New System.Drawing.Point(13, 25)
        Me.lblSearchName.Name = "lblSearchName"
        Me.lblSearchName.Size = New System.Drawing.Size(72, 16)
        Me.lblSearchName.TabIndex = 0
        Me.lblSearchName.Text = "Task Name"
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(1, 23)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(499, 253)
        '
        'UltraTabPageControl2
        '
        Me.UltraTabPageControl2.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl2.Name = "UltraTabPageControl2"
        Me.UltraTabPageControl2.Size = New System.Drawing.Size(499, 253)
        '
        'utcTask
        '
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance9.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance9.BorderColor = System.Drawing.Color.White
        Appearance9.ForeColor = System.Drawing.Color.White
        Me.utcTask.ActiveTabAppearance = Appearance9
        Me.utcTask.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.utcTask.Appearance = Appearance6
        Appearance3.BackColor = System.Drawing.Color.White
        Me.utcTask.ClientAreaAppearance = Appearance3
        Me.utcTask.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcTask.Controls.Add(Me.utpcGeneral)
        Me.utcTask.Controls.Add(Me.utpcEmpDetails)
        Me.utcTask.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Appearance2.ForeColor = System.Drawing.Color.Black
        Me.utcTask.HotTrackAppearance = Appearance2
        Me.utcTask.Location = New System.Drawing.Point(35, 334)
        Me.utcTask.Name = "utcTask"
        Appearance1.FontData.BoldAsString = "False"
        Appearance1.ForeColor = System.Drawing.Color.White
        Me.utcTask.SelectedTabAppearance = Appearance1
        Me.utcTask.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcTask.Size = New System.Drawing.Size(963, 385)
        Me.utcTask.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance11.BackColor = System.Drawing.Color.White
        Me.utcTask.TabHeaderAreaAppearance = Appearance11
        Me.utcTask.TabIndex = 29
        Me.utcTask.TabOrientation = CType(1, Infragistics.Win.UltraWinTabs.TabOrientation)
        Me.utcTask.TabPadding = New System.Drawing.Size(10, 2)
        UltraTab2.FixedWidth = 120
        UltraTab2.Key = "General"
        UltraTab2.TabPage = Me.utpcGeneral
        UltraTab2.Text = "General"
        UltraTab1.FixedWidth = 150
        UltraTab1.Key = "Employee"
        UltraTab1.TabPage = Me.utpcEmpDetails
        UltraTab1.Text = "Employee Details"
        Me.utcTask.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab2, UltraTab1})
        Me.utcTask.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(961, 360)
        '
        'ugbDetails
        '
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance8
        Me.ugbDetails.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.ugbDetails.Controls.Add(Me.lbltskDetails)
        Me.ugbDetails.Controls.Add(Me.lbltsk)
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Controls.Add(Me.lbltk)
        Me.ugbDetails.Controls.Add(Me.btnPrev)
        Me.ugbDetails.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbDetails.HeaderAppearance = Appearance4
        Me.ugbDetails.HeaderBorderStyle = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.ugbDetails.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.ugbDetails.Location = New System.Drawing.Point(0, 688)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(1028, 58)
        Me.ugbDetails.TabIndex = 669
        Me.ugbDetails.Visible = False
        '
        'lbltskDetails
        '
        Me.lbltskDetails.AutoSize = True
        Me.lbltskDetails.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltskDetails.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbltskDetails.Location = New System.Drawing.Point(112, 11)
        Me.lbltskDetails.Name = "lbltskDetails"
        Me.lbltskDetails.Size = New System.Drawing.Size(191, 32)
        Me.lbltskDetails.TabIndex = 667
        Me.lbltskDetails.Text = "Details (Org)"
        '
        'lbltsk
        '
        Me.lbltsk.AutoSize = True
        Me.lbltsk.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltsk.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lbltsk.Location = New System.Drawing.Point(811, 25)
        Me.lbltsk.Name = "lbltsk"
        Me.lbltsk.Size = New System.Drawing.Size(0, 18)
        Me.lbltsk.TabIndex = 663
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.BackgroundImage = My.Resources.Resources.green_right
        Me.btnNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNext.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnNext.FlatAppearance.BorderSize = 0
        Me.btnNext.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btnNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.Location = New System.Drawing.Point(950, 20)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(30, 26)
        Me.btnNext.TabIndex = 657
        Me.btnNext.UseVisualStyleBackColor = False
        Me.btnNext.Visible = False
        '
        'lbltk
        '
        Me.lbltk.AutoSize = True
        Me.lbltk.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbltk.ForeColor = System.Drawing.Color.White
        Me.lbltk.Location = New System.Drawing.Point(39, 11)
        Me.lbltk.Name = "lbltk"
        Me.lbltk.Size = New System.Drawing.Size(75, 32)
        Me.lbltk.TabIndex = 664
        Me.lbltk.Text = "Task"
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.Color.Transparent
        Me.btnPrev.BackgroundImage = My.Resources.Resources.green_left
        Me.btnPrev.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPrev.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnPrev.FlatAppearance.BorderSize = 0
        Me.btnPrev.FlatAppearance.CheckedBackColor = System.Drawing.Color.Gray
        Me.btnPrev.FlatAppearance.MouseDownBackColor = System.Drawing.Color.DimGray
        Me.btnPrev.FlatAppearance.MouseOverBackColor = System.Drawing.Color.DimGray
        Me.btnPrev.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrev.Location = New System.Drawing.Point(776, 20)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(30, 26)
        Me.btnPrev.TabIndex = 658
        Me.btnPrev.UseVisualStyleBackColor = False
        Me.btnPrev.Visible = False
        '
        'lblTaskList
        '
        Me.lblTaskList.AutoSize = True
        Me.lblTaskList.BackColor = System.Drawing.Color.Transparent
        Me.lblTaskList.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTaskList.Location = New System.Drawing.Point(36, 64)
        Me.lblTaskList.Name = "lblTaskList"
        Me.lblTaskList.Size = New System.Drawing.Size(64, 16)
        Me.lblTaskList.TabIndex = 66480
        Me.lblTaskList.Text = "Task List"
        '
        'cmsEmployeeDetails
        '
        Me.cmsEmployeeDetails.BackColor = System.Drawing.Color.White
        Me.cmsEmployeeDetails.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiEDadd, Me.tsmiEDdelete})
        Me.cmsEmployeeDetails.Name = "cmsProduct"
        Me.cmsEmployeeDetails.Size = New System.Drawing.Size(111, 48)
        '
        'tsmiEDadd
        '
        Me.tsmiEDadd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiEDadd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiEDadd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiEDadd.Name = "tsmiEDadd"
        Me.tsmiEDadd.Size = New System.Drawing.Size(110, 22)
        Me.tsmiEDadd.Text = "Add"
        Me.tsmiEDadd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiEDdelete
        '
        Me.tsmiEDdelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiEDdelete.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiEDdelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiEDdelete.Name = "tsmiEDdelete"
        Me.tsmiEDdelete.Size = New System.Drawing.Size(110, 22)
        Me.tsmiEDdelete.Text = "Delete"
        Me.tsmiEDdelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmTask
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me.grpSearch)
        Me.Controls.Add(Me.grdTask)
        Me.Controls.Add(Me.utcTask)
        Me.Controls.Add(Me.btnEmpDelete)
        Me.Controls.Add(Me.btnAdd)
        Me.Controls.Add(Me.lblTaskList)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me.TlStrip)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmTask"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Task"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.utpcGeneral.ResumeLayout(False)
        Me.utpcGeneral.PerformLayout()
        Me.utpcEmpDetails.ResumeLayout(False)
        CType(Me.grdTEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdTask, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.epTask, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpSearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpSearch.ResumeLayout(False)
        Me.uepEmployeeDetails.ResumeLayout(False)
        Me.uepEmployeeDetails.PerformLayout()
        CType(Me.utcTask, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcTask.ResumeLayout(False)
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        Me.cmsEmployeeDetails.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdTask As System.Windows.Forms.DataGridView
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtTask As System.Windows.Forms.TextBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents epTask As System.Windows.Forms.ErrorProvider
    Friend WithEvents grdTEmployee As System.Windows.Forms.DataGridView
    Friend WithEvents grpSearch As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents uepEmployeeDetails As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents txtName_search As System.Windows.Forms.TextBox
    Friend WithEvents lblSearchName As System.Windows.Forms.Label
    Friend WithEvents btnshowAll As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents lblEmployeeDetails As System.Windows.Forms.Label
    Friend WithEvents chkIsActive As System.Windows.Forms.CheckBox
    Friend WithEvents chkForwardCapture As System.Windows.Forms.CheckBox
    Friend WithEvents chkIIWH As System.Windows.Forms.CheckBox
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents lblNotes As System.Windows.Forms.Label
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents UltraTabPageControl2 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utcTask As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents utpcGeneral As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utpcEmpDetails As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btnEmpDelete As System.Windows.Forms.Button
    Friend WithEvents btnAdd As System.Windows.Forms.Button
    Friend WithEvents ttTask As System.Windows.Forms.ToolTip
    Friend WithEvents ugbDetails As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lbltsk As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lbltk As System.Windows.Forms.Label
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents lbltskDetails As System.Windows.Forms.Label
    Friend WithEvents btnShowSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnSearchClose As System.Windows.Forms.Button
    Friend WithEvents lblTaskList As System.Windows.Forms.Label
    Friend WithEvents btnMnuEmployeeDetails As System.Windows.Forms.Button
    Friend WithEvents cmsEmployeeDetails As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiEDadd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEDdelete As System.Windows.Forms.ToolStripMenuItem
End Class
