<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSubmitExpense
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSubmitExpense))
        Me.tsSubExpense = New System.Windows.Forms.ToolStrip()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.tssNew = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.tssSave = New System.Windows.Forms.ToolStripSeparator()
        Me.btnDelete = New System.Windows.Forms.ToolStripButton()
        Me.tssDelete = New System.Windows.Forms.ToolStripSeparator()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.btnShowSearch = New System.Windows.Forms.ToolStripButton()
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel()
        Me.grdSubExpense = New System.Windows.Forms.DataGridView()
        Me.lblSubDate = New System.Windows.Forms.Label()
        Me.dtpSubDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker()
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker()
        Me.lblToDate = New System.Windows.Forms.Label()
        Me.lblFromDate = New System.Windows.Forms.Label()
        Me.epSubExpense = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.grpsearch = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.uegbpSubmitTimesheet = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.btnSearchClose = New System.Windows.Forms.Button()
        Me.cboStatus = New System.Windows.Forms.ComboBox()
        Me.lblStatus = New System.Windows.Forms.Label()
        Me.dtpSToDate = New System.Windows.Forms.DateTimePicker()
        Me.btnShowAll = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.dtpSFromDate = New System.Windows.Forms.DateTimePicker()
        Me.lblSFromDate = New System.Windows.Forms.Label()
        Me.lblSToDate = New System.Windows.Forms.Label()
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblMyRep = New System.Windows.Forms.Label()
        Me.lbltsk = New System.Windows.Forms.Label()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.lblSE = New System.Windows.Forms.Label()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.lblSubmitExpense = New System.Windows.Forms.Label()
        Me.btnTSSubmitToDate = New System.Windows.Forms.Button()
        Me.cmsToDate = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiWeek = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsmiMonth = New System.Windows.Forms.ToolStripMenuItem()
        Me.tsSubExpense.SuspendLayout()
        CType(Me.grdSubExpense, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.epSubExpense, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpsearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpsearch.SuspendLayout()
        Me.uegbpSubmitTimesheet.SuspendLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        Me.cmsToDate.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsSubExpense
        '
        Me.tsSubExpense.BackColor = System.Drawing.Color.White
        Me.tsSubExpense.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsSubExpense.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsSubExpense.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsSubExpense.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsSubExpense.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.tssNew, Me.btnSave, Me.tssSave, Me.btnDelete, Me.tssDelete, Me.btnClose, Me.btnShowSearch, Me.tsptitle})
        Me.tsSubExpense.Location = New System.Drawing.Point(0, 0)
        Me.tsSubExpense.Name = "tsSubExpense"
        Me.tsSubExpense.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsSubExpense.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsSubExpense.Size = New System.Drawing.Size(1028, 52)
        Me.tsSubExpense.TabIndex = 14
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
        Me.btnDelete.Image = My.Resources.Resources.Delete
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnDelete.Size = New System.Drawing.Size(67, 40)
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnDelete.Visible = False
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
        'btnShowSearch
        '
        Me.btnShowSearch.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.btnShowSearch.ForeColor = System.Drawing.Color.Black
        Me.btnShowSearch.Image = My.Resources.Resources.Search2022
        Me.btnShowSearch.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnShowSearch.Margin = New System.Windows.Forms.Padding(0)
        Me.btnShowSearch.Name = "btnShowSearch"
        Me.btnShowSearch.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnShowSearch.Size = New System.Drawing.Size(68, 42)
        Me.btnShowSearch.Text = "Search"
        Me.btnShowSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tsptitle
        '
        Me.tsptitle.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsptitle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsptitle.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.tsptitle.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsptitle.Name = "tsptitle"
        Me.tsptitle.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tsptitle.Size = New System.Drawing.Size(92, 40)
        Me.tsptitle.Text = "My Submit"
        '
        'grdSubExpense
        '
        Me.grdSubExpense.AllowUserToAddRows = False
        Me.grdSubExpense.AllowUserToDeleteRows = False
        Me.grdSubExpense.AllowUserToOrderColumns = True
        Me.grdSubExpense.AllowUserToResizeRows = False
        Me.grdSubExpense.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdSubExpense.BackgroundColor = System.Drawing.Color.White
        Me.grdSubExpense.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdSubExpense.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdSubExpense.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdSubExpense.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdSubExpense.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSubExpense.EnableHeadersVisualStyles = False
        Me.grdSubExpense.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdSubExpense.Location = New System.Drawing.Point(24, 91)
        Me.grdSubExpense.MultiSelect = False
        Me.grdSubExpense.Name = "grdSubExpense"
        Me.grdSubExpense.ReadOnly = True
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdSubExpense.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdSubExpense.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.grdSubExpense.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdSubExpense.RowTemplate.Height = 20
        Me.grdSubExpense.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdSubExpense.Size = New System.Drawing.Size(980, 358)
        Me.grdSubExpense.TabIndex = 37
        '
        'lblSubDate
        '
        Me.lblSubDate.AutoSize = True
        Me.lblSubDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubDate.Location = New System.Drawing.Point(40, 478)
        Me.lblSubDate.Name = "lblSubDate"
        Me.lblSubDate.Size = New System.Drawing.Size(34, 16)
        Me.lblSubDate.TabIndex = 39
        Me.lblSubDate.Text = "Date"
        '
        'dtpSubDate
        '
        Me.dtpSubDate.Enabled = False
        Me.dtpSubDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpSubDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpSubDate.Location = New System.Drawing.Point(127, 473)
        Me.dtpSubDate.Name = "dtpSubDate"
        Me.dtpSubDate.Size = New System.Drawing.Size(112, 23)
        Me.dtpSubDate.TabIndex = 38
        '
        'dtpToDate
        '
        Me.dtpToDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToDate.Location = New System.Drawing.Point(302, 505)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.Size = New System.Drawing.Size(114, 23)
        Me.dtpToDate.TabIndex = 45
        '
        'dtpFromDate
        '
        Me.dtpFromDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromDate.Location = New System.Drawing.Point(127, 505)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.Size = New System.Drawing.Size(112, 23)
        Me.dtpFromDate.TabIndex = 44
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToDate.Location = New System.Drawing.Point(275, 510)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(23, 16)
        Me.lblToDate.TabIndex = 47
        Me.lblToDate.Text = "To"
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFromDate.Location = New System.Drawing.Point(40, 510)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(68, 16)
        Me.lblFromDate.TabIndex = 46
        Me.lblFromDate.Text = "From Date"
        '
        'epSubExpense
        '
        Me.epSubExpense.ContainerControl = Me
        '
        'grpsearch
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop50Percent
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.FontData.SizeInPoints = 12.0!
        Me.grpsearch.Appearance = Appearance1
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom75Percent
        Appearance2.BackHatchStyle = Infragistics.Win.BackHatchStyle.LightUpwardDiagonal
        Appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grpsearch.ContentAreaAppearance = Appearance2
        Me.grpsearch.Controls.Add(Me.uegbpSubmitTimesheet)
        Me.grpsearch.ExpandedSize = New System.Drawing.Size(385, 190)
        Me.grpsearch.ExpansionIndicator = Infragistics.Win.Misc.GroupBoxExpansionIndicator.CheckBox
        Me.grpsearch.ExpansionIndicatorCollapsed = My.Resources.Resources.Search_w_2022
        Me.grpsearch.ExpansionIndicatorExpanded = My.Resources.Resources.Search_w_2022
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom75Percent
        Appearance31.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance31.ForeColor = System.Drawing.Color.Black
        Me.grpsearch.HeaderAppearance = Appearance31
        Me.grpsearch.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.LightPanel
        Me.grpsearch.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.Toggle
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom75Percent
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance4.FontData.BoldAsString = "False"
        Appearance4.ForeColor = System.Drawing.Color.White
        Me.grpsearch.HeaderCollapsedAppearance = Appearance4
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.GlassBottom75Percent
        Appearance5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance5.FontData.BoldAsString = "False"
        Appearance5.ForeColor = System.Drawing.Color.White
        Me.grpsearch.HeaderExpandedAppearance = Appearance5
        Appearance8.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.grpsearch.HeaderHotTrackingAppearance = Appearance8
        Me.grpsearch.Location = New System.Drawing.Point(327, 12)
        Me.grpsearch.Name = "grpsearch"
        Me.grpsearch.Size = New System.Drawing.Size(385, 190)
        Me.grpsearch.TabIndex = 54
        Me.grpsearch.Text = "Search"
        Me.grpsearch.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.grpsearch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.grpsearch.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2007
        Me.grpsearch.Visible = False
        '
        'uegbpSubmitTimesheet
        '
        Me.uegbpSubmitTimesheet.Controls.Add(Me.btnSearchClose)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.cboStatus)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.lblStatus)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.dtpSToDate)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.btnShowAll)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.btnSearch)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.dtpSFromDate)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.lblSFromDate)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.lblSToDate)
        Me.uegbpSubmitTimesheet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uegbpSubmitTimesheet.Location = New System.Drawing.Point(3, 26)
        Me.uegbpSubmitTimesheet.Name = "uegbpSubmitTimesheet"
        Me.uegbpSubmitTimesheet.Size = New System.Drawing.Size(379, 161)
        Me.uegbpSubmitTimesheet.TabIndex = 0
        '
        'btnSearchClose
        '
        Me.btnSearchClose.BackColor = System.Drawing.Color.White
        Me.btnSearchClose.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnSearchClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnSearchClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchClose.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearchClose.ForeColor = System.Drawing.Color.Black
        Me.btnSearchClose.Location = New System.Drawing.Point(20, 111)
        Me.btnSearchClose.Name = "btnSearchClose"
        Me.btnSearchClose.Size = New System.Drawing.Size(75, 26)
        Me.btnSearchClose.TabIndex = 67
        Me.btnSearchClose.Text = "Close"
        Me.btnSearchClose.UseVisualStyleBackColor = False
        '
        'cboStatus
        '
        Me.cboStatus.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.cboStatus.FormattingEnabled = True
        Me.cboStatus.Location = New System.Drawing.Point(96, 62)
        Me.cboStatus.Name = "cboStatus"
        Me.cboStatus.Size = New System.Drawing.Size(257, 24)
        Me.cboStatus.TabIndex = 35
        '
        'lblStatus
        '
        Me.lblStatus.AutoSize = True
        Me.lblStatus.BackColor = System.Drawing.Color.Transparent
        Me.lblStatus.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblStatus.Location = New System.Drawing.Point(17, 65)
        Me.lblStatus.Name = "lblStatus"
        Me.lblStatus.Size = New System.Drawing.Size(44, 16)
        Me.lblStatus.TabIndex = 34
        Me.lblStatus.Text = "Status"
        '
        'dtpSToDate
        '
        Me.dtpSToDate.Checked = False
        Me.dtpSToDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpSToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpSToDate.Location = New System.Drawing.Point(241, 28)
        Me.dtpSToDate.Name = "dtpSToDate"
        Me.dtpSToDate.ShowCheckBox = True
        Me.dtpSToDate.Size = New System.Drawing.Size(112, 23)
        Me.dtpSToDate.TabIndex = 31
        '
        'btnShowAll
        '
        Me.btnShowAll.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnShowAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnShowAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowAll.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowAll.Location = New System.Drawing.Point(197, 111)
        Me.btnShowAll.Name = "btnShowAll"
        Me.btnShowAll.Size = New System.Drawing.Size(75, 26)
        Me.btnShowAll.TabIndex = 5
        Me.btnShowAll.Text = "Show All "
        Me.btnShowAll.UseVisualStyleBackColor = True
        '
        'btnSearch
        '
        Me.btnSearch.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.btnSearch.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnSearch.FlatAppearance.BorderSize = 0
        Me.btnSearch.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearch.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnSearch.ForeColor = System.Drawing.Color.White
        Me.btnSearch.Location = New System.Drawing.Point(278, 111)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 26)
        Me.btnSearch.TabIndex = 4
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'dtpSFromDate
        '
        Me.dtpSFromDate.Checked = False
        Me.dtpSFromDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpSFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpSFromDate.Location = New System.Drawing.Point(96, 28)
        Me.dtpSFromDate.Name = "dtpSFromDate"
        Me.dtpSFromDate.ShowCheckBox = True
        Me.dtpSFromDate.Size = New System.Drawing.Size(117, 23)
        Me.dtpSFromDate.TabIndex = 30
        '
        'lblSFromDate
        '
        Me.lblSFromDate.AutoSize = True
        Me.lblSFromDate.BackColor = System.Drawing.Color.Transparent
        Me.lblSFromDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSFromDate.Location = New System.Drawing.Point(17, 32)
        Me.lblSFromDate.Name = "lblSFromDate"
        Me.lblSFromDate.Size = New System.Drawing.Size(68, 16)
        Me.lblSFromDate.TabIndex = 32
        Me.lblSFromDate.Text = "From Date"
        '
        'lblSToDate
        '
        Me.lblSToDate.AutoSize = True
        Me.lblSToDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSToDate.Location = New System.Drawing.Point(219, 32)
        Me.lblSToDate.Name = "lblSToDate"
        Me.lblSToDate.Size = New System.Drawing.Size(23, 16)
        Me.lblSToDate.TabIndex = 33
        Me.lblSToDate.Text = "To"
        '
        'ugbDetails
        '
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance6
        Me.ugbDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.ugbDetails.Controls.Add(Me.lblMyRep)
        Me.ugbDetails.Controls.Add(Me.lbltsk)
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Controls.Add(Me.lblSE)
        Me.ugbDetails.Controls.Add(Me.btnPrev)
        Me.ugbDetails.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbDetails.HeaderAppearance = Appearance7
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugbDetails.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.TopCenter
        Me.ugbDetails.Location = New System.Drawing.Point(0, 688)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(1028, 58)
        Me.ugbDetails.TabIndex = 672
        Me.ugbDetails.Visible = False
        '
        'lblMyRep
        '
        Me.lblMyRep.AutoSize = True
        Me.lblMyRep.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMyRep.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMyRep.Location = New System.Drawing.Point(146, 11)
        Me.lblMyRep.Name = "lblMyRep"
        Me.lblMyRep.Size = New System.Drawing.Size(128, 32)
        Me.lblMyRep.TabIndex = 667
        Me.lblMyRep.Text = "Expense"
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
        'lblSE
        '
        Me.lblSE.AutoSize = True
        Me.lblSE.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSE.ForeColor = System.Drawing.Color.White
        Me.lblSE.Location = New System.Drawing.Point(39, 11)
        Me.lblSE.Name = "lblSE"
        Me.lblSE.Size = New System.Drawing.Size(111, 32)
        Me.lblSE.TabIndex = 664
        Me.lblSE.Text = "Submit"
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
        'lblSubmitExpense
        '
        Me.lblSubmitExpense.AutoSize = True
        Me.lblSubmitExpense.BackColor = System.Drawing.Color.Transparent
        Me.lblSubmitExpense.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubmitExpense.Location = New System.Drawing.Point(24, 68)
        Me.lblSubmitExpense.Name = "lblSubmitExpense"
        Me.lblSubmitExpense.Size = New System.Drawing.Size(79, 16)
        Me.lblSubmitExpense.TabIndex = 66480
        Me.lblSubmitExpense.Text = "Submit List"
        '
        'btnTSSubmitToDate
        '
        Me.btnTSSubmitToDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnTSSubmitToDate.FlatAppearance.BorderSize = 0
        Me.btnTSSubmitToDate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnTSSubmitToDate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTSSubmitToDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTSSubmitToDate.ForeColor = System.Drawing.Color.Black
        Me.btnTSSubmitToDate.Location = New System.Drawing.Point(436, 507)
        Me.btnTSSubmitToDate.Name = "btnTSSubmitToDate"
        Me.btnTSSubmitToDate.Size = New System.Drawing.Size(22, 22)
        Me.btnTSSubmitToDate.TabIndex = 66484
        Me.btnTSSubmitToDate.Text = "Q"
        Me.btnTSSubmitToDate.UseVisualStyleBackColor = False
        '
        'cmsToDate
        '
        Me.cmsToDate.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmiWeek, Me.tsmiMonth})
        Me.cmsToDate.Name = "cmsHrs"
        Me.cmsToDate.ShowImageMargin = False
        Me.cmsToDate.Size = New System.Drawing.Size(86, 48)
        '
        'tsmiWeek
        '
        Me.tsmiWeek.Name = "tsmiWeek"
        Me.tsmiWeek.Size = New System.Drawing.Size(85, 22)
        Me.tsmiWeek.Text = "Week"
        '
        'tsmiMonth
        '
        Me.tsmiMonth.Name = "tsmiMonth"
        Me.tsmiMonth.Size = New System.Drawing.Size(85, 22)
        Me.tsmiMonth.Text = "Month"
        '
        'frmSubmitExpense
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me.btnTSSubmitToDate)
        Me.Controls.Add(Me.lblSubmitExpense)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me.grpsearch)
        Me.Controls.Add(Me.dtpToDate)
        Me.Controls.Add(Me.dtpFromDate)
        Me.Controls.Add(Me.lblToDate)
        Me.Controls.Add(Me.lblFromDate)
        Me.Controls.Add(Me.lblSubDate)
        Me.Controls.Add(Me.dtpSubDate)
        Me.Controls.Add(Me.grdSubExpense)
        Me.Controls.Add(Me.tsSubExpense)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSubmitExpense"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Submit Expense"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tsSubExpense.ResumeLayout(False)
        Me.tsSubExpense.PerformLayout()
        CType(Me.grdSubExpense, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.epSubExpense, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpsearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpsearch.ResumeLayout(False)
        Me.uegbpSubmitTimesheet.ResumeLayout(False)
        Me.uegbpSubmitTimesheet.PerformLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        Me.cmsToDate.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsSubExpense As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssNew As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssSave As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssDelete As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents grdSubExpense As System.Windows.Forms.DataGridView
    Friend WithEvents lblSubDate As System.Windows.Forms.Label
    Friend WithEvents dtpSubDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents epSubExpense As System.Windows.Forms.ErrorProvider
    Friend WithEvents grpsearch As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents uegbpSubmitTimesheet As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents dtpSToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents btnShowAll As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents dtpSFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblSFromDate As System.Windows.Forms.Label
    Friend WithEvents lblSToDate As System.Windows.Forms.Label
    Friend WithEvents ugbDetails As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lbltsk As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblSE As System.Windows.Forms.Label
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents lblMyRep As System.Windows.Forms.Label
    Friend WithEvents cboStatus As System.Windows.Forms.ComboBox
    Friend WithEvents lblStatus As System.Windows.Forms.Label
    Friend WithEvents btnShowSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblSubmitExpense As System.Windows.Forms.Label
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnSearchClose As System.Windows.Forms.Button
    Friend WithEvents btnTSSubmitToDate As System.Windows.Forms.Button
    Friend WithEvents cmsToDate As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMonth As System.Windows.Forms.ToolStripMenuItem
End Class
