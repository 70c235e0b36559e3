<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmHoliday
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
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle7 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle8 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle13 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle14 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle11 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle12 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab()
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmHoliday))
        Me.utpcGeneral = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.txtDescription = New System.Windows.Forms.TextBox()
        Me.lblHLName = New System.Windows.Forms.Label()
        Me.txtHLName = New System.Windows.Forms.TextBox()
        Me.lblDescription = New System.Windows.Forms.Label()
        Me.chkIsActive = New System.Windows.Forms.CheckBox()
        Me.utpcHolidayList = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnMnuHolidayList = New System.Windows.Forms.Button()
        Me.lblHolidays = New System.Windows.Forms.Label()
        Me.grdHolidayList = New System.Windows.Forms.DataGridView()
        Me.utpcEmployee = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl()
        Me.btnMnuEmployee = New System.Windows.Forms.Button()
        Me.lblempDetails = New System.Windows.Forms.Label()
        Me.grdHlEmployee = New System.Windows.Forms.DataGridView()
        Me.btnWeeklyOff = New System.Windows.Forms.Button()
        Me.btnAddHoliday = New System.Windows.Forms.Button()
        Me.btnEditHoliday = New System.Windows.Forms.Button()
        Me.btnDeleteHoliday = New System.Windows.Forms.Button()
        Me.btnDelEmp = New System.Windows.Forms.Button()
        Me.btnAddEmp = New System.Windows.Forms.Button()
        Me.tsHoliday = New System.Windows.Forms.ToolStrip()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.tssNew = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.tssSave = New System.Windows.Forms.ToolStripSeparator()
        Me.btnDelete = New System.Windows.Forms.ToolStripButton()
        Me.tssDelete = New System.Windows.Forms.ToolStripSeparator()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel()
        Me.btnShowSearch = New System.Windows.Forms.ToolStripButton()
        Me.grdHoliday = New System.Windows.Forms.DataGridView()
        Me.epHoliday = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.grpsearch = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.uegbpHoliday = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.btnSearchClose = New System.Windows.Forms.Button()
        Me.btnShowAll = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.txtSHName = New System.Windows.Forms.TextBox()
        Me.lblSHLName = New System.Windows.Forms.Label()
        Me.ttHoliday = New System.Windows.Forms.ToolTip(Me.components)
        Me.utcHoliday = New Infragistics.Win.UltraWinTabControl.UltraTabControl()
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage()
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblHolDet = New System.Windows.Forms.Label()
        Me.lblHld = New System.Windows.Forms.Label()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.lblLv = New System.Windows.Forms.Label()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.lblHolidayList = New System.Windows.Forms.Label()
        Me.cmsHolidayList = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiHLWeeklyHoliday = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHLadd = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHLdit = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiHLdelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmsEmployee = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiEmpAdd = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiEmpDelete = New System.Windows.Forms.ToolStripMenuItem()
        Me.utpcGeneral.SuspendLayout()
        Me.utpcHolidayList.SuspendLayout()
        CType(Me.grdHolidayList, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utpcEmployee.SuspendLayout()
        CType(Me.grdHlEmployee, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsHoliday.SuspendLayout()
        CType(Me.grdHoliday, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.epHoliday, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpsearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpsearch.SuspendLayout()
        Me.uegbpHoliday.SuspendLayout()
        CType(Me.utcHoliday, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcHoliday.SuspendLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        Me.cmsHolidayList.SuspendLayout()
        Me.cmsEmployee.SuspendLayout()
        Me.SuspendLayout()
        '
        'utpcGeneral
        '
        Me.utpcGeneral.AutoScroll = True
        Me.utpcGeneral.Controls.Add(Me.txtDescription)
        Me.utpcGeneral.Controls.Add(Me.lblHLName)
        Me.utpcGeneral.Controls.Add(Me.txtHLName)
        Me.utpcGeneral.Controls.Add(Me.lblDescription)
        Me.utpcGeneral.Controls.Add(Me.chkIsActive)
        Me.utpcGeneral.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpcGeneral.Name = "utpcGeneral"
        Me.utpcGeneral.Size = New System.Drawing.Size(978, 398)
        '
        'txtDescription
        '
        Me.txtDescription.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtDescription.Location = New System.Drawing.Point(171, 74)
        Me.txtDescription.MaxLength = 255
        Me.txtDescription.Multiline = True
        Me.txtDescription.Name = "txtDescription"
        Me.txtDescription.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtDescription.Size = New System.Drawing.Size(330, 140)
        Me.txtDescription.TabIndex = 2
        '
        'lblHLName
        '
        Me.lblHLName.AutoSize = True
        Me.lblHLName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHLName.Location = New System.Drawing.Point(29, 41)
        Me.lblHLName.Name = "lblHLName"
        Me.lblHLName.Size = New System.Drawing.Size(121, 16)
        Me.lblHLName.TabIndex = 16
        Me.lblHLName.Text = "Holiday List Name *"
        '
        'txtHLName
        '
        Me.txtHLName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtHLName.Location = New System.Drawing.Point(171, 38)
        Me.txtHLName.MaxLength = 100
        Me.txtHLName.Name = "txtHLName"
        Me.txtHLName.Size = New System.Drawing.Size(330, 23)
        Me.txtHLName.TabIndex = 1
        '
        'lblDescription
        '
        Me.lblDescription.AutoSize = True
        Me.lblDescription.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDescription.Location = New System.Drawing.Point(29, 96)
        Me.lblDescription.Name = "lblDescription"
        Me.lblDescription.Size = New System.Drawing.Size(71, 16)
        Me.lblDescription.TabIndex = 18
        Me.lblDescription.Text = "Description"
        '
        'chkIsActive
        '
        Me.chkIsActive.BackColor = System.Drawing.Color.Transparent
        Me.chkIsActive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIsActive.Checked = True
        Me.chkIsActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIsActive.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIsActive.ForeColor = System.Drawing.Color.Black
        Me.chkIsActive.Location = New System.Drawing.Point(29, 227)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Size = New System.Drawing.Size(157, 25)
        Me.chkIsActive.TabIndex = 668
        Me.chkIsActive.Text = "Is Active"
        Me.chkIsActive.UseVisualStyleBackColor = False
        '
        'utpcHolidayList
        '
        Me.utpcHolidayList.AutoScroll = True
        Me.utpcHolidayList.Controls.Add(Me.btnMnuHolidayList)
        Me.utpcHolidayList.Controls.Add(Me.lblHolidays)
        Me.utpcHolidayList.Controls.Add(Me.grdHolidayList)
        Me.utpcHolidayList.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpcHolidayList.Name = "utpcHolidayList"
        Me.utpcHolidayList.Size = New System.Drawing.Size(978, 398)
        '
        'btnMnuHolidayList
        '
        Me.btnMnuHolidayList.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMnuHolidayList.BackgroundImage = My.Resources.Resources.more2022
        Me.btnMnuHolidayList.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMnuHolidayList.FlatAppearance.BorderSize = 0
        Me.btnMnuHolidayList.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnMnuHolidayList.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMnuHolidayList.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMnuHolidayList.ForeColor = System.Drawing.Color.Black
        Me.btnMnuHolidayList.Location = New System.Drawing.Point(915, 38)
        Me.btnMnuHolidayList.Name = "btnMnuHolidayList"
        Me.btnMnuHolidayList.Size = New System.Drawing.Size(24, 24)
        Me.btnMnuHolidayList.TabIndex = 635
        Me.btnMnuHolidayList.UseVisualStyleBackColor = True
        '
        'lblHolidays
        '
        Me.lblHolidays.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHolidays.Location = New System.Drawing.Point(29, 41)
        Me.lblHolidays.Name = "lblHolidays"
        Me.lblHolidays.Size = New System.Drawing.Size(444, 19)
        Me.lblHolidays.TabIndex = 25
        Me.lblHolidays.Text = "Holidays List *"
        '
        'grdHolidayList
        '
        Me.grdHolidayList.AllowUserToAddRows = False
        Me.grdHolidayList.AllowUserToDeleteRows = False
        Me.grdHolidayList.AllowUserToOrderColumns = True
        Me.grdHolidayList.AllowUserToResizeRows = False
        Me.grdHolidayList.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdHolidayList.BackgroundColor = System.Drawing.Color.White
        Me.grdHolidayList.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdHolidayList.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdHolidayList.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 9.75!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdHolidayList.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle6
        Me.grdHolidayList.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdHolidayList.EnableHeadersVisualStyles = False
        Me.grdHolidayList.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdHolidayList.Location = New System.Drawing.Point(31, 64)
        Me.grdHolidayList.MultiSelect = False
        Me.grdHolidayList.Name = "grdHolidayList"
        Me.grdHolidayList.ReadOnly = True
        DataGridViewCellStyle7.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle7.Font = New System.Drawing.Font("Tahoma", 9.75!)
        DataGridViewCellStyle7.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdHolidayList.RowHeadersDefaultCellStyle = DataGridViewCellStyle7
        Me.grdHolidayList.RowHeadersVisible = False
        DataGridViewCellStyle8.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle8.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle8.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle8.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle8.SelectionForeColor = System.Drawing.Color.Black
        Me.grdHolidayList.RowsDefaultCellStyle = DataGridViewCellStyle8
        Me.grdHolidayList.RowTemplate.Height = 20
        Me.grdHolidayList.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdHolidayList.Size = New System.Drawing.Size(908, 298)
        Me.grdHolidayList.TabIndex = 24
        '
        'utpcEmployee
        '
        Me.utpcEmployee.AutoScroll = True
        Me.utpcEmployee.Controls.Add(Me.btnMnuEmployee)
        Me.utpcEmployee.Controls.Add(Me.lblempDetails)
        Me.utpcEmployee.Controls.Add(Me.grdHlEmployee)
        Me.utpcEmployee.Location = New System.Drawing.Point(1, 24)
        Me.utpcEmployee.Name = "utpcEmployee"
        Me.utpcEmployee.Size = New System.Drawing.Size(978, 398)
        '
        'btnMnuEmployee
        '
        Me.btnMnuEmployee.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.btnMnuEmployee.BackgroundImage = My.Resources.Resources.more2022
        Me.btnMnuEmployee.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnMnuEmployee.FlatAppearance.BorderSize = 0
        Me.btnMnuEmployee.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(240, Byte), Integer), CType(CType(244, Byte), Integer), CType(CType(244, Byte), Integer))
        Me.btnMnuEmployee.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnMnuEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnMnuEmployee.ForeColor = System.Drawing.Color.Black
        Me.btnMnuEmployee.Location = New System.Drawing.Point(915, 38)
        Me.btnMnuEmployee.Name = "btnMnuEmployee"
        Me.btnMnuEmployee.Size = New System.Drawing.Size(24, 24)
        Me.btnMnuEmployee.TabIndex = 636
        Me.btnMnuEmployee.UseVisualStyleBackColor = True
        '
        'lblempDetails
        '
        Me.lblempDetails.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblempDetails.Location = New System.Drawing.Point(29, 41)
        Me.lblempDetails.Name = "lblempDetails"
        Me.lblempDetails.Size = New System.Drawing.Size(194, 19)
        Me.lblempDetails.TabIndex = 23
        Me.lblempDetails.Text = "Employee"
        '
        'grdHlEmployee
        '
        Me.grdHlEmployee.AllowUserToAddRows = False
        Me.grdHlEmployee.AllowUserToDeleteRows = False
        Me.grdHlEmployee.AllowUserToOrderColumns = True
        Me.grdHlEmployee.AllowUserToResizeRows = False
        Me.grdHlEmployee.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdHlEmployee.BackgroundColor = System.Drawing.Color.White
        Me.grdHlEmployee.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdHlEmployee.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdHlEmployee.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle13.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle13.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle13.Font = New System.Drawing.Font("Tahoma", 9.75!)
        DataGridViewCellStyle13.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle13.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle13.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdHlEmployee.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle13
        Me.grdHlEmployee.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdHlEmployee.EnableHeadersVisualStyles = False
        Me.grdHlEmployee.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdHlEmployee.Location = New System.Drawing.Point(32, 65)
        Me.grdHlEmployee.MultiSelect = False
        Me.grdHlEmployee.Name = "grdHlEmployee"
        Me.grdHlEmployee.ReadOnly = True
        DataGridViewCellStyle14.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.grdHlEmployee.RowHeadersDefaultCellStyle = DataGridViewCellStyle14
        Me.grdHlEmployee.RowHeadersVisible = False
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        Me.grdHlEmployee.RowsDefaultCellStyle = DataGridViewCellStyle1
        Me.grdHlEmployee.RowTemplate.Height = 20
        Me.grdHlEmployee.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdHlEmployee.Size = New System.Drawing.Size(908, 298)
        Me.grdHlEmployee.TabIndex = 22
        '
        'btnWeeklyOff
        '
        Me.btnWeeklyOff.BackColor = System.Drawing.Color.DarkRed
        Me.btnWeeklyOff.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnWeeklyOff.FlatAppearance.BorderSize = 0
        Me.btnWeeklyOff.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnWeeklyOff.ForeColor = System.Drawing.Color.White
        Me.btnWeeklyOff.Location = New System.Drawing.Point(844, 284)
        Me.btnWeeklyOff.Name = "btnWeeklyOff"
        Me.btnWeeklyOff.Size = New System.Drawing.Size(89, 23)
        Me.btnWeeklyOff.TabIndex = 628
        Me.btnWeeklyOff.Text = "Weekly Holiday"
        Me.ttHoliday.SetToolTip(Me.btnWeeklyOff, "Weekly Holiday")
        Me.btnWeeklyOff.UseVisualStyleBackColor = False
        Me.btnWeeklyOff.Visible = False
        '
        'btnAddHoliday
        '
        Me.btnAddHoliday.BackColor = System.Drawing.Color.DarkRed
        Me.btnAddHoliday.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddHoliday.FlatAppearance.BorderSize = 0
        Me.btnAddHoliday.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddHoliday.ForeColor = System.Drawing.Color.White
        Me.btnAddHoliday.Location = New System.Drawing.Point(844, 313)
        Me.btnAddHoliday.Name = "btnAddHoliday"
        Me.btnAddHoliday.Size = New System.Drawing.Size(63, 23)
        Me.btnAddHoliday.TabIndex = 622
        Me.btnAddHoliday.Text = "Add"
        Me.ttHoliday.SetToolTip(Me.btnAddHoliday, "Add")
        Me.btnAddHoliday.UseVisualStyleBackColor = False
        Me.btnAddHoliday.Visible = False
        '
        'btnEditHoliday
        '
        Me.btnEditHoliday.BackColor = System.Drawing.Color.DarkRed
        Me.btnEditHoliday.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnEditHoliday.FlatAppearance.BorderSize = 0
        Me.btnEditHoliday.ForeColor = System.Drawing.Color.White
        Me.btnEditHoliday.Location = New System.Drawing.Point(844, 342)
        Me.btnEditHoliday.Name = "btnEditHoliday"
        Me.btnEditHoliday.Size = New System.Drawing.Size(63, 23)
        Me.btnEditHoliday.TabIndex = 624
        Me.btnEditHoliday.Text = "Edit"
        Me.ttHoliday.SetToolTip(Me.btnEditHoliday, "Edit")
        Me.btnEditHoliday.UseVisualStyleBackColor = False
        Me.btnEditHoliday.Visible = False
        '
        'btnDeleteHoliday
        '
        Me.btnDeleteHoliday.BackColor = System.Drawing.Color.DarkRed
        Me.btnDeleteHoliday.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDeleteHoliday.FlatAppearance.BorderSize = 0
        Me.btnDeleteHoliday.ForeColor = System.Drawing.Color.White
        Me.btnDeleteHoliday.Location = New System.Drawing.Point(844, 371)
        Me.btnDeleteHoliday.Name = "btnDeleteHoliday"
        Me.btnDeleteHoliday.Size = New System.Drawing.Size(63, 23)
        Me.btnDeleteHoliday.TabIndex = 623
        Me.btnDeleteHoliday.Text = "Delete"
        Me.ttHoliday.SetToolTip(Me.btnDeleteHoliday, "Delete")
        Me.btnDeleteHoliday.UseVisualStyleBackColor = False
        Me.btnDeleteHoliday.Visible = False
        '
        'btnDelEmp
        '
        Me.btnDelEmp.BackColor = System.Drawing.Color.DarkRed
        Me.btnDelEmp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnDelEmp.FlatAppearance.BorderSize = 0
        Me.btnDelEmp.ForeColor = System.Drawing.Color.White
        Me.btnDelEmp.Location = New System.Drawing.Point(740, 335)
        Me.btnDelEmp.Name = "btnDelEmp"
        Me.btnDelEmp.Size = New System.Drawing.Size(63, 23)
        Me.btnDelEmp.TabIndex = 626
        Me.btnDelEmp.Text = "Delete"
        Me.ttHoliday.SetToolTip(Me.btnDelEmp, "Delete Employee")
        Me.btnDelEmp.UseVisualStyleBackColor = False
        Me.btnDelEmp.Visible = False
        '
        'btnAddEmp
        '
        Me.btnAddEmp.BackColor = System.Drawing.Color.DarkRed
        Me.btnAddEmp.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.btnAddEmp.FlatAppearance.BorderSize = 0
        Me.btnAddEmp.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnAddEmp.ForeColor = System.Drawing.Color.White
        Me.btnAddEmp.Location = New System.Drawing.Point(740, 306)
        Me.btnAddEmp.Name = "btnAddEmp"
        Me.btnAddEmp.Size = New System.Drawing.Size(63, 23)
        Me.btnAddEmp.TabIndex = 625
        Me.btnAddEmp.Text = "Add"
        Me.ttHoliday.SetToolTip(Me.btnAddEmp, "Add Employee")
        Me.btnAddEmp.UseVisualStyleBackColor = False
        Me.btnAddEmp.Visible = False
        '
        'tsHoliday
        '
        Me.tsHoliday.BackColor = System.Drawing.Color.White
        Me.tsHoliday.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsHoliday.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsHoliday.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsHoliday.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsHoliday.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.tssNew, Me.btnSave, Me.tssSave, Me.btnDelete, Me.tssDelete, Me.btnClose, Me.tsptitle, Me.btnShowSearch})
        Me.tsHoliday.Location = New System.Drawing.Point(0, 0)
        Me.tsHoliday.Name = "tsHoliday"
        Me.tsHoliday.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsHoliday.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsHoliday.Size = New System.Drawing.Size(1028, 52)
        Me.tsHoliday.TabIndex = 13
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
        Me.btnClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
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
        Me.tsptitle.Size = New System.Drawing.Size(106, 40)
        Me.tsptitle.Text = "Holiday"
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
        'grdHoliday
        '
        Me.grdHoliday.AllowUserToAddRows = False
        Me.grdHoliday.AllowUserToDeleteRows = False
        Me.grdHoliday.AllowUserToOrderColumns = True
        Me.grdHoliday.AllowUserToResizeRows = False
        Me.grdHoliday.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdHoliday.BackgroundColor = System.Drawing.Color.White
        Me.grdHoliday.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdHoliday.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdHoliday.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle11.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle11.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle11.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle11.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle11.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle11.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdHoliday.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle11
        Me.grdHoliday.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdHoliday.EnableHeadersVisualStyles = False
        Me.grdHoliday.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdHoliday.Location = New System.Drawing.Point(24, 80)
        Me.grdHoliday.MultiSelect = False
        Me.grdHoliday.Name = "grdHoliday"
        Me.grdHoliday.ReadOnly = True
        DataGridViewCellStyle12.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdHoliday.RowHeadersDefaultCellStyle = DataGridViewCellStyle12
        Me.grdHoliday.RowHeadersVisible = False
        DataGridViewCellStyle2.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle2.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle2.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle2.SelectionForeColor = System.Drawing.Color.Black
        Me.grdHoliday.RowsDefaultCellStyle = DataGridViewCellStyle2
        Me.grdHoliday.RowTemplate.Height = 20
        Me.grdHoliday.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdHoliday.Size = New System.Drawing.Size(980, 185)
        Me.grdHoliday.TabIndex = 14
        '
        'epHoliday
        '
        Me.epHoliday.ContainerControl = Me
        '
        'grpsearch
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.FontData.SizeInPoints = 12.0!
        Me.grpsearch.Appearance = Appearance1
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance2.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grpsearch.ContentAreaAppearance = Appearance2
        Me.grpsearch.Controls.Add(Me.uegbpHoliday)
        Me.grpsearch.ExpandedSize = New System.Drawing.Size(382, 133)
        Me.grpsearch.ExpansionIndicator = CType(3, Infragistics.Win.Misc.GroupBoxExpansionIndicator)
        Me.grpsearch.ExpansionIndicatorCollapsed = My.Resources.Resources.Search_w_2022
        Me.grpsearch.ExpansionIndicatorExpanded = My.Resources.Resources.Search_w_2022
        Appearance26.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance26.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance26.ForeColor = System.Drawing.Color.Black
        Me.grpsearch.HeaderAppearance = Appearance26
        Me.grpsearch.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.RoundedSolid
        Me.grpsearch.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance23.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance23.FontData.BoldAsString = "False"
        Appearance23.ForeColor = System.Drawing.Color.White
        Me.grpsearch.HeaderCollapsedAppearance = Appearance23
        Appearance27.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance27.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance27.FontData.BoldAsString = "False"
        Appearance27.ForeColor = System.Drawing.Color.White
        Me.grpsearch.HeaderExpandedAppearance = Appearance27
        Appearance24.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.grpsearch.HeaderHotTrackingAppearance = Appearance24
        Me.grpsearch.Location = New System.Drawing.Point(461, 12)
        Me.grpsearch.Name = "grpsearch"
        Me.grpsearch.Size = New System.Drawing.Size(382, 133)
        Me.grpsearch.TabIndex = 26
        Me.grpsearch.Text = "Search"
        Me.grpsearch.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.grpsearch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.grpsearch.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        Me.grpsearch.Visible = False
        '
        'uegbpHoliday
        '
        Me.uegbpHoliday.Controls.Add(Me.btnSearchClose)
        Me.uegbpHoliday.Controls.Add(Me.btnShowAll)
        Me.uegbpHoliday.Controls.Add(Me.btnSearch)
        Me.uegbpHoliday.Controls.Add(Me.txtSHName)
        Me.uegbpHoliday.Controls.Add(Me.lblSHLName)
        Me.uegbpHoliday.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uegbpHoliday.Location = New System.Drawing.Point(3, 26)
        Me.uegbpHoliday.Name = "uegbpHoliday"
        Me.uegbpHoliday.Size = New System.Drawing.Size(376, 104)
        Me.uegbpHoliday.TabIndex = 0
        '
        'btnSearchClose
        '
        Me.btnSearchClose.BackColor = System.Drawing.Color.White
        Me.btnSearchClose.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnSearchClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnSearchClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchClose.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.btnSearchClose.ForeColor = System.Drawing.Color.Black
        Me.btnSearchClose.Location = New System.Drawing.Point(16, 60)
        Me.btnSearchClose.Name = "btnSearchClose"
        Me.btnSearchClose.Size = New System.Drawing.Size(75, 26)
        Me.btnSearchClose.TabIndex = 69
        Me.btnSearchClose.Text = "Close"
        Me.btnSearchClose.UseVisualStyleBackColor = False
        '
        'btnShowAll
        '
        Me.btnShowAll.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnShowAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnShowAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowAll.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowAll.Location = New System.Drawing.Point(198, 60)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(75, 26)
        Me.btnShowAll.TabIndex = 5
        Me.btnShowAll.Text = "Show All "
        Me.btnShowAll.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnSearch.FlatAppearance.BorderSize = 0
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.ForeColor = System.Drawing.Color.White
        Me.btnSearch.Location = New System.Drawing.Point(279, 60)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 26)
        Me.btnSearch.TabIndex = 4
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'txtSHName
        '
        Me.txtSHName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSHName.Location = New System.Drawing.Point(128, 16)
        Me.txtSHName.Name = "txtSHName"
        Me.txtSHName.Size = New System.Drawing.Size(226, 23)
        Me.txtSHName.TabIndex = 2
        '
        'lblSHLName
        '
        Me.lblSHLName.AutoSize = True
        Me.lblSHLName.BackColor = System.Drawing.Color.Transparent
        Me.lblSHLName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSHLName.Location = New System.Drawing.Point(13, 19)
        Me.lblSHLName.Name = "lblSHLName"
        Me.lblSHLName.Size = New System.Drawing.Size(109, 16)
        Me.lblSHLName.TabIndex = 0
        Me.lblSHLName.Text = "Holiday List Name"
        '
        'utcHoliday
        '
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance21.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance21.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance21.BorderColor = System.Drawing.Color.White
        Appearance21.ForeColor = System.Drawing.Color.White
        Me.utcHoliday.ActiveTabAppearance = Appearance21
        Me.utcHoliday.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance22.BackColor = System.Drawing.Color.White
        Appearance22.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance22.ForeColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.utcHoliday.Appearance = Appearance22
        Appearance16.BackColor = System.Drawing.Color.White
        Me.utcHoliday.ClientAreaAppearance = Appearance16
        Me.utcHoliday.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcHoliday.Controls.Add(Me.utpcHolidayList)
        Me.utcHoliday.Controls.Add(Me.utpcEmployee)
        Me.utcHoliday.Controls.Add(Me.utpcGeneral)
        Me.utcHoliday.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Appearance20.ForeColor = System.Drawing.Color.Black
        Me.utcHoliday.HotTrackAppearance = Appearance20
        Me.utcHoliday.Location = New System.Drawing.Point(24, 296)
        Me.utcHoliday.Name = "utcHoliday"
        Appearance30.FontData.BoldAsString = "False"
        Appearance30.ForeColor = System.Drawing.Color.Black
        Me.utcHoliday.SelectedTabAppearance = Appearance30
        Me.utcHoliday.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcHoliday.Size = New System.Drawing.Size(980, 423)
        Me.utcHoliday.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance17.BackColor = System.Drawing.Color.White
        Me.utcHoliday.TabHeaderAreaAppearance = Appearance17
        Me.utcHoliday.TabIndex = 627
        Me.utcHoliday.TabOrientation = Infragistics.Win.UltraWinTabs.TabOrientation.TopLeft
        Me.utcHoliday.TabPadding = New System.Drawing.Size(10, 2)
        UltraTab1.FixedWidth = 150
        UltraTab1.Key = "General"
        UltraTab1.TabPage = Me.utpcGeneral
        UltraTab1.Text = "General"
        UltraTab2.FixedWidth = 150
        UltraTab2.Key = "Holiday"
        UltraTab2.TabPage = Me.utpcHolidayList
        UltraTab2.Text = "Holiday List"
        UltraTab3.FixedWidth = 150
        UltraTab3.Key = "Employee"
        UltraTab3.TabPage = Me.utpcEmployee
        UltraTab3.Text = "Employee"
        Me.utcHoliday.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3})
        Me.utcHoliday.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(978, 398)
        '
        'ugbDetails
        '
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance28
        Me.ugbDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.ugbDetails.Controls.Add(Me.lblHolDet)
        Me.ugbDetails.Controls.Add(Me.lblHld)
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Controls.Add(Me.lblLv)
        Me.ugbDetails.Controls.Add(Me.btnPrev)
        Me.ugbDetails.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbDetails.HeaderAppearance = Appearance29
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.ugbDetails.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.ugbDetails.Location = New System.Drawing.Point(0, 688)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(1028, 58)
        Me.ugbDetails.TabIndex = 667
        Me.ugbDetails.Visible = False
        '
        'lblHolDet
        '
        Me.lblHolDet.AutoSize = True
        Me.lblHolDet.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHolDet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblHolDet.Location = New System.Drawing.Point(144, 11)
        Me.lblHolDet.Name = "lblHolDet"
        Me.lblHolDet.Size = New System.Drawing.Size(191, 32)
        Me.lblHolDet.TabIndex = 669
        Me.lblHolDet.Text = "Details (Org)"
        '
        'lblHld
        '
        Me.lblHld.AutoSize = True
        Me.lblHld.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHld.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblHld.Location = New System.Drawing.Point(811, 25)
        Me.lblHld.Name = "lblHld"
        Me.lblHld.Size = New System.Drawing.Size(0, 18)
        Me.lblHld.TabIndex = 663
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
        'lblLv
        '
        Me.lblLv.AutoSize = True
        Me.lblLv.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLv.ForeColor = System.Drawing.Color.White
        Me.lblLv.Location = New System.Drawing.Point(39, 11)
        Me.lblLv.Name = "lblLv"
        Me.lblLv.Size = New System.Drawing.Size(114, 32)
        Me.lblLv.TabIndex = 664
        Me.lblLv.Text = "Holiday"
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
        'lblHolidayList
        '
        Me.lblHolidayList.AutoSize = True
        Me.lblHolidayList.BackColor = System.Drawing.Color.Transparent
        Me.lblHolidayList.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblHolidayList.Location = New System.Drawing.Point(25, 59)
        Me.lblHolidayList.Name = "lblHolidayList"
        Me.lblHolidayList.Size = New System.Drawing.Size(82, 16)
        Me.lblHolidayList.TabIndex = 66482
        Me.lblHolidayList.Text = "Holiday List"
        '
        'cmsHolidayList
        '
        Me.cmsHolidayList.BackColor = System.Drawing.Color.White
        Me.cmsHolidayList.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiHLWeeklyHoliday, Me.tsmiHLadd, Me.tsmiHLdit, Me.tsmiHLdelete})
        Me.cmsHolidayList.Name = "cmsProduct"
        Me.cmsHolidayList.Size = New System.Drawing.Size(157, 92)
        '
        'tsmiHLWeeklyHoliday
        '
        Me.tsmiHLWeeklyHoliday.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiHLWeeklyHoliday.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiHLWeeklyHoliday.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiHLWeeklyHoliday.Name = "tsmiHLWeeklyHoliday"
        Me.tsmiHLWeeklyHoliday.Size = New System.Drawing.Size(156, 22)
        Me.tsmiHLWeeklyHoliday.Text = "Weekly Holiday"
        Me.tsmiHLWeeklyHoliday.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiHLadd
        '
        Me.tsmiHLadd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiHLadd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiHLadd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiHLadd.Name = "tsmiHLadd"
        Me.tsmiHLadd.Size = New System.Drawing.Size(156, 22)
        Me.tsmiHLadd.Text = "Add"
        Me.tsmiHLadd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiHLdit
        '
        Me.tsmiHLdit.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiHLdit.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiHLdit.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiHLdit.Name = "tsmiHLdit"
        Me.tsmiHLdit.Size = New System.Drawing.Size(156, 22)
        Me.tsmiHLdit.Text = "Edit"
        Me.tsmiHLdit.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiHLdelete
        '
        Me.tsmiHLdelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiHLdelete.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiHLdelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiHLdelete.Name = "tsmiHLdelete"
        Me.tsmiHLdelete.Size = New System.Drawing.Size(156, 22)
        Me.tsmiHLdelete.Text = "Delete"
        Me.tsmiHLdelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cmsEmployee
        '
        Me.cmsEmployee.BackColor = System.Drawing.Color.White
        Me.cmsEmployee.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiEmpAdd, Me.tsmiEmpDelete})
        Me.cmsEmployee.Name = "cmsProduct"
        Me.cmsEmployee.Size = New System.Drawing.Size(111, 48)
        '
        'tsmiEmpAdd
        '
        Me.tsmiEmpAdd.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiEmpAdd.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiEmpAdd.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiEmpAdd.Name = "tsmiEmpAdd"
        Me.tsmiEmpAdd.Size = New System.Drawing.Size(110, 22)
        Me.tsmiEmpAdd.Text = "Add"
        Me.tsmiEmpAdd.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'tsmiEmpDelete
        '
        Me.tsmiEmpDelete.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsmiEmpDelete.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsmiEmpDelete.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.tsmiEmpDelete.Name = "tsmiEmpDelete"
        Me.tsmiEmpDelete.Size = New System.Drawing.Size(110, 22)
        Me.tsmiEmpDelete.Text = "Delete"
        Me.tsmiEmpDelete.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'frmHoliday
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me.utcHoliday)
        Me.Controls.Add(Me.grpsearch)
        Me.Controls.Add(Me.btnWeeklyOff)
        Me.Controls.Add(Me.btnDelEmp)
        Me.Controls.Add(Me.lblHolidayList)
        Me.Controls.Add(Me.btnAddHoliday)
        Me.Controls.Add(Me.btnAddEmp)
        Me.Controls.Add(Me.btnEditHoliday)
        Me.Controls.Add(Me.btnDeleteHoliday)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me.grdHoliday)
        Me.Controls.Add(Me.tsHoliday)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmHoliday"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Holiday"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.utpcGeneral.ResumeLayout(False)
        Me.utpcGeneral.PerformLayout()
        Me.utpcHolidayList.ResumeLayout(False)
        CType(Me.grdHolidayList, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utpcEmployee.ResumeLayout(False)
        CType(Me.grdHlEmployee, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsHoliday.ResumeLayout(False)
        Me.tsHoliday.PerformLayout()
        CType(Me.grdHoliday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.epHoliday, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpsearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpsearch.ResumeLayout(False)
        Me.uegbpHoliday.ResumeLayout(False)
        Me.uegbpHoliday.PerformLayout()
        CType(Me.utcHoliday, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcHoliday.ResumeLayout(False)
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        Me.cmsHolidayList.ResumeLayout(False)
        Me.cmsEmployee.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsHoliday As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssNew As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssSave As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssDelete As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents grdHoliday As System.Windows.Forms.DataGridView
    Friend WithEvents lblHLName As System.Windows.Forms.Label
    Friend WithEvents txtHLName As System.Windows.Forms.TextBox
    Friend WithEvents lblDescription As System.Windows.Forms.Label
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
    Friend WithEvents lblempDetails As System.Windows.Forms.Label
    Friend WithEvents grdHlEmployee As System.Windows.Forms.DataGridView
    Friend WithEvents grdHolidayList As System.Windows.Forms.DataGridView
    Friend WithEvents lblHolidays As System.Windows.Forms.Label
    Friend WithEvents epHoliday As System.Windows.Forms.ErrorProvider
    Friend WithEvents grpsearch As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents uegbpHoliday As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents btnShowAll As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents txtSHName As System.Windows.Forms.TextBox
    Friend WithEvents lblSHLName As System.Windows.Forms.Label
    Friend WithEvents btnDeleteHoliday As System.Windows.Forms.Button
    Friend WithEvents btnAddHoliday As System.Windows.Forms.Button
    Friend WithEvents btnEditHoliday As System.Windows.Forms.Button
    Friend WithEvents ttHoliday As System.Windows.Forms.ToolTip
    Friend WithEvents btnDelEmp As System.Windows.Forms.Button
    Friend WithEvents btnAddEmp As System.Windows.Forms.Button
    Friend WithEvents utcHoliday As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents utpcHolidayList As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utpcEmployee As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents btnWeeklyOff As System.Windows.Forms.Button
    Friend WithEvents ugbDetails As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblHld As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblLv As System.Windows.Forms.Label
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents lblHolDet As System.Windows.Forms.Label
    Friend WithEvents chkIsActive As System.Windows.Forms.CheckBox
    Friend WithEvents lblHolidayList As System.Windows.Forms.Label
    Friend WithEvents btnMnuHolidayList As System.Windows.Forms.Button
    Friend WithEvents btnMnuEmployee As System.Windows.Forms.Button
    Friend WithEvents cmsHolidayList As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiHLadd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHLdit As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHLdelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiHLWeeklyHoliday As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmsEmployee As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiEmpAdd As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiEmpDelete As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents btnSearchClose As System.Windows.Forms.Button
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnShowSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents utpcGeneral As Infragistics.Win.UltraWinTabControl.UltraTabPageControl

End Class
