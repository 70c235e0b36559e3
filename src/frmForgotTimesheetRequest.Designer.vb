<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmForgotTimesheetRequest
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
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmForgotTimesheetRequest))
        Me.tsForgotTimesheet = New System.Windows.Forms.ToolStrip()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.tssNew = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.tssSave = New System.Windows.Forms.ToolStripSeparator()
        Me.btnDelete = New System.Windows.Forms.ToolStripButton()
        Me.tssDelete = New System.Windows.Forms.ToolStripSeparator()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel()
        Me.btnShowSearch = New System.Windows.Forms.ToolStripButton()
        Me.grdReqFrgtTms = New System.Windows.Forms.DataGridView()
        Me.lblReqDate = New System.Windows.Forms.Label()
        Me.dtpReqDate = New System.Windows.Forms.DateTimePicker()
        Me.lblDate = New System.Windows.Forms.Label()
        Me.dtpDate = New System.Windows.Forms.DateTimePicker()
        Me.txtReason = New System.Windows.Forms.TextBox()
        Me.lblReason = New System.Windows.Forms.Label()
        Me.epReqFrgtTms = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.grpsearch = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.uegbpSubmitTimesheet = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.btnSearchClose = New System.Windows.Forms.Button()
        Me.btnShowAll = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.dtpSDate = New System.Windows.Forms.DateTimePicker()
        Me.lblSFromDate = New System.Windows.Forms.Label()
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lblMyRep = New System.Windows.Forms.Label()
        Me.lbltsk = New System.Windows.Forms.Label()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.lblSubTms = New System.Windows.Forms.Label()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.lblForgotTimesheetRequestList = New System.Windows.Forms.Label()
        Me.tsForgotTimesheet.SuspendLayout()
        CType(Me.grdReqFrgtTms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.epReqFrgtTms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpsearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpsearch.SuspendLayout()
        Me.uegbpSubmitTimesheet.SuspendLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsForgotTimesheet
        '
        Me.tsForgotTimesheet.BackColor = System.Drawing.Color.White
        Me.tsForgotTimesheet.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsForgotTimesheet.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsForgotTimesheet.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsForgotTimesheet.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.tssNew, Me.btnSave, Me.tssSave, Me.btnDelete, Me.tssDelete, Me.btnClose, Me.tsptitle, Me.btnShowSearch})
        Me.tsForgotTimesheet.Location = New System.Drawing.Point(0, 0)
        Me.tsForgotTimesheet.Name = "tsForgotTimesheet"
        Me.tsForgotTimesheet.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsForgotTimesheet.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsForgotTimesheet.Size = New System.Drawing.Size(1028, 54)
        Me.tsForgotTimesheet.TabIndex = 15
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
        Me.btnDelete.Image = My.Resources.Resources.Delete
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(44, 41)
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnDelete.Visible = False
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
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 42)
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
        Me.tsptitle.Size = New System.Drawing.Size(174, 42)
        Me.tsptitle.Text = "My Forgot TimeSheet"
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
        Me.btnShowSearch.Size = New System.Drawing.Size(68, 42)
        Me.btnShowSearch.Text = "Search"
        Me.btnShowSearch.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'grdReqFrgtTms
        '
        Me.grdReqFrgtTms.AllowUserToAddRows = False
        Me.grdReqFrgtTms.AllowUserToDeleteRows = False
        Me.grdReqFrgtTms.AllowUserToResizeRows = False
        Me.grdReqFrgtTms.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdReqFrgtTms.BackgroundColor = System.Drawing.Color.White
        Me.grdReqFrgtTms.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdReqFrgtTms.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdReqFrgtTms.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdReqFrgtTms.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdReqFrgtTms.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdReqFrgtTms.EnableHeadersVisualStyles = False
        Me.grdReqFrgtTms.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdReqFrgtTms.Location = New System.Drawing.Point(24, 90)
        Me.grdReqFrgtTms.MultiSelect = False
        Me.grdReqFrgtTms.Name = "grdReqFrgtTms"
        Me.grdReqFrgtTms.ReadOnly = True
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdReqFrgtTms.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdReqFrgtTms.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.grdReqFrgtTms.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdReqFrgtTms.RowTemplate.Height = 20
        Me.grdReqFrgtTms.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdReqFrgtTms.Size = New System.Drawing.Size(983, 279)
        Me.grdReqFrgtTms.TabIndex = 38
        '
        'lblReqDate
        '
        Me.lblReqDate.AutoSize = True
        Me.lblReqDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReqDate.Location = New System.Drawing.Point(45, 404)
        Me.lblReqDate.Name = "lblReqDate"
        Me.lblReqDate.Size = New System.Drawing.Size(84, 16)
        Me.lblReqDate.TabIndex = 41
        Me.lblReqDate.Text = "Request Date"
        '
        'dtpReqDate
        '
        Me.dtpReqDate.Enabled = False
        Me.dtpReqDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpReqDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpReqDate.Location = New System.Drawing.Point(138, 400)
        Me.dtpReqDate.Name = "dtpReqDate"
        Me.dtpReqDate.Size = New System.Drawing.Size(107, 23)
        Me.dtpReqDate.TabIndex = 40
        '
        'lblDate
        '
        Me.lblDate.AutoSize = True
        Me.lblDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.Location = New System.Drawing.Point(45, 439)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(34, 16)
        Me.lblDate.TabIndex = 43
        Me.lblDate.Text = "Date"
        '
        'dtpDate
        '
        Me.dtpDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpDate.Location = New System.Drawing.Point(138, 435)
        Me.dtpDate.Name = "dtpDate"
        Me.dtpDate.Size = New System.Drawing.Size(107, 23)
        Me.dtpDate.TabIndex = 42
        '
        'txtReason
        '
        Me.txtReason.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtReason.Location = New System.Drawing.Point(138, 470)
        Me.txtReason.MaxLength = 255
        Me.txtReason.Multiline = True
        Me.txtReason.Name = "txtReason"
        Me.txtReason.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtReason.Size = New System.Drawing.Size(401, 153)
        Me.txtReason.TabIndex = 44
        '
        'lblReason
        '
        Me.lblReason.AutoSize = True
        Me.lblReason.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReason.Location = New System.Drawing.Point(45, 490)
        Me.lblReason.Name = "lblReason"
        Me.lblReason.Size = New System.Drawing.Size(62, 16)
        Me.lblReason.TabIndex = 45
        Me.lblReason.Text = "Reason *"
        '
        'epReqFrgtTms
        '
        Me.epReqFrgtTms.ContainerControl = Me
        '
        'grpsearch
        '
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance1.FontData.Name = "Tahoma"
        Appearance1.FontData.SizeInPoints = 12.0!
        Me.grpsearch.Appearance = Appearance1
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance4.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance4.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grpsearch.ContentAreaAppearance = Appearance4
        Me.grpsearch.Controls.Add(Me.uegbpSubmitTimesheet)
        Me.grpsearch.ExpandedSize = New System.Drawing.Size(314, 150)
        Me.grpsearch.ExpansionIndicator = CType(3, Infragistics.Win.Misc.GroupBoxExpansionIndicator)
        Me.grpsearch.ExpansionIndicatorCollapsed = My.Resources.Resources.Search_w_2022
        Me.grpsearch.ExpansionIndicatorExpanded = My.Resources.Resources.Search_w_2022
        Appearance5.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance5.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance5.ForeColor = System.Drawing.Color.Black
        Me.grpsearch.HeaderAppearance = Appearance5
        Me.grpsearch.HeaderBorderStyle = CType(15, Infragistics.Win.UIElementBorderStyle)
        Me.grpsearch.HeaderClickAction = CType(2, Infragistics.Win.Misc.GroupBoxHeaderClickAction)
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance2.FontData.BoldAsString = "False"
        Appearance2.ForeColor = System.Drawing.Color.White
        Me.grpsearch.HeaderCollapsedAppearance = Appearance2
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance3.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.ForeColor = System.Drawing.Color.White
        Me.grpsearch.HeaderExpandedAppearance = Appearance3
        Appearance6.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.grpsearch.HeaderHotTrackingAppearance = Appearance6
        Me.grpsearch.Location = New System.Drawing.Point(430, 12)
        Me.grpsearch.Name = "grpsearch"
        Me.grpsearch.Size = New System.Drawing.Size(314, 150)
        Me.grpsearch.TabIndex = 58
        Me.grpsearch.Text = "Search"
        Me.grpsearch.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.grpsearch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.grpsearch.ViewStyle = CType(3, Infragistics.Win.Misc.GroupBoxViewStyle)
        Me.grpsearch.Visible = False
        '
        'uegbpSubmitTimesheet
        '
        Me.uegbpSubmitTimesheet.Controls.Add(Me.btnSearchClose)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.btnShowAll)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.btnSearch)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.dtpSDate)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.lblSFromDate)
        Me.uegbpSubmitTimesheet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uegbpSubmitTimesheet.Location = New System.Drawing.Point(3, 26)
        Me.uegbpSubmitTimesheet.Name = "uegbpSubmitTimesheet"
        Me.uegbpSubmitTimesheet.Size = New System.Drawing.Size(308, 121)
        Me.uegbpSubmitTimesheet.TabIndex = 0
        '
        'btnSearchClose
        '
        Me.btnSearchClose.BackColor = System.Drawing.Color.White
        Me.btnSearchClose.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnSearchClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnSearchClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchClose.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.btnSearchClose.ForeColor = System.Drawing.Color.Black
        Me.btnSearchClose.Location = New System.Drawing.Point(25, 73)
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
        Me.btnShowAll.Location = New System.Drawing.Point(123, 73)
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
        Me.btnSearch.Location = New System.Drawing.Point(204, 73)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 26)
        Me.btnSearch.TabIndex = 4
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'dtpSDate
        '
        Me.dtpSDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpSDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpSDate.Location = New System.Drawing.Point(67, 26)
        Me.dtpSDate.Name = "dtpSDate"
        Me.dtpSDate.Size = New System.Drawing.Size(126, 23)
        Me.dtpSDate.TabIndex = 30
        '
        'lblSFromDate
        '
        Me.lblSFromDate.AutoSize = True
        Me.lblSFromDate.BackColor = System.Drawing.Color.Transparent
        Me.lblSFromDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSFromDate.Location = New System.Drawing.Point(22, 29)
        Me.lblSFromDate.Name = "lblSFromDate"
        Me.lblSFromDate.Size = New System.Drawing.Size(34, 16)
        Me.lblSFromDate.TabIndex = 32
        Me.lblSFromDate.Text = "Date"
        '
        'ugbDetails
        '
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance7
        Me.ugbDetails.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.ugbDetails.Controls.Add(Me.lblMyRep)
        Me.ugbDetails.Controls.Add(Me.lbltsk)
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Controls.Add(Me.lblSubTms)
        Me.ugbDetails.Controls.Add(Me.btnPrev)
        Me.ugbDetails.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbDetails.HeaderAppearance = Appearance8
        Me.ugbDetails.HeaderBorderStyle = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.ugbDetails.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.ugbDetails.Location = New System.Drawing.Point(0, 688)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(1028, 58)
        Me.ugbDetails.TabIndex = 671
        Me.ugbDetails.Visible = False
        '
        'lblMyRep
        '
        Me.lblMyRep.AutoSize = True
        Me.lblMyRep.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMyRep.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMyRep.Location = New System.Drawing.Point(287, 11)
        Me.lblMyRep.Name = "lblMyRep"
        Me.lblMyRep.Size = New System.Drawing.Size(124, 32)
        Me.lblMyRep.TabIndex = 667
        Me.lblMyRep.Text = "Request"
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
        'lblSubTms
        '
        Me.lblSubTms.AutoSize = True
        Me.lblSubTms.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubTms.ForeColor = System.Drawing.Color.White
        Me.lblSubTms.Location = New System.Drawing.Point(39, 11)
        Me.lblSubTms.Name = "lblSubTms"
        Me.lblSubTms.Size = New System.Drawing.Size(252, 32)
        Me.lblSubTms.TabIndex = 664
        Me.lblSubTms.Text = "Forgot Timesheet"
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
        'lblForgotTimesheetRequestList
        '
        Me.lblForgotTimesheetRequestList.AutoSize = True
        Me.lblForgotTimesheetRequestList.BackColor = System.Drawing.Color.Transparent
        Me.lblForgotTimesheetRequestList.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblForgotTimesheetRequestList.Location = New System.Drawing.Point(24, 67)
        Me.lblForgotTimesheetRequestList.Name = "lblForgotTimesheetRequestList"
        Me.lblForgotTimesheetRequestList.Size = New System.Drawing.Size(135, 16)
        Me.lblForgotTimesheetRequestList.TabIndex = 66483
        Me.lblForgotTimesheetRequestList.Text = "Forgot Request List"
        '
        'frmForgotTimesheetRequest
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me.lblForgotTimesheetRequestList)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me.grpsearch)
        Me.Controls.Add(Me.txtReason)
        Me.Controls.Add(Me.lblReason)
        Me.Controls.Add(Me.lblDate)
        Me.Controls.Add(Me.dtpDate)
        Me.Controls.Add(Me.lblReqDate)
        Me.Controls.Add(Me.dtpReqDate)
        Me.Controls.Add(Me.grdReqFrgtTms)
        Me.Controls.Add(Me.tsForgotTimesheet)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmForgotTimesheetRequest"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Forgot Timesheet Request"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tsForgotTimesheet.ResumeLayout(False)
        Me.tsForgotTimesheet.PerformLayout()
        CType(Me.grdReqFrgtTms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.epReqFrgtTms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpsearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpsearch.ResumeLayout(False)
        Me.uegbpSubmitTimesheet.ResumeLayout(False)
        Me.uegbpSubmitTimesheet.PerformLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsForgotTimesheet As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssNew As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssSave As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssDelete As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents grdReqFrgtTms As System.Windows.Forms.DataGridView
    Friend WithEvents lblReqDate As System.Windows.Forms.Label
    Friend WithEvents dtpReqDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents dtpDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtReason As System.Windows.Forms.TextBox
    Friend WithEvents lblReason As System.Windows.Forms.Label
    Friend WithEvents epReqFrgtTms As System.Windows.Forms.ErrorProvider
    Friend WithEvents grpsearch As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents uegbpSubmitTimesheet As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents btnShowAll As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents dtpSDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblSFromDate As System.Windows.Forms.Label
    Friend WithEvents ugbDetails As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lbltsk As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblSubTms As System.Windows.Forms.Label
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents lblMyRep As System.Windows.Forms.Label
    Friend WithEvents lblForgotTimesheetRequestList As System.Windows.Forms.Label
    Friend WithEvents btnSearchClose As System.Windows.Forms.Button
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnShowSearch As System.Windows.Forms.ToolStripButton
End Class
