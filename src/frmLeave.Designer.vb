<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmLeave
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
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmLeave))
        Me.grdLeave = New System.Windows.Forms.DataGridView()
        Me.tsLeave = New System.Windows.Forms.ToolStrip()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.tssNew = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.tssSave = New System.Windows.Forms.ToolStripSeparator()
        Me.btnDelete = New System.Windows.Forms.ToolStripButton()
        Me.tssDelete = New System.Windows.Forms.ToolStripSeparator()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel()
        Me.btnShowSearch = New System.Windows.Forms.ToolStripButton()
        Me.txtName = New System.Windows.Forms.TextBox()
        Me.lblName = New System.Windows.Forms.Label()
        Me.txtNotes = New System.Windows.Forms.TextBox()
        Me.lblNotes = New System.Windows.Forms.Label()
        Me.chkNeedApproval = New System.Windows.Forms.CheckBox()
        Me.epLeave = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.grpsearch = New Infragistics.Win.Misc.UltraExpandableGroupBox()
        Me.uegbpHoliday = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel()
        Me.btnSearchClose = New System.Windows.Forms.Button()
        Me.btnShowAll = New System.Windows.Forms.Button()
        Me.btnSearch = New System.Windows.Forms.Button()
        Me.txtSLName = New System.Windows.Forms.TextBox()
        Me.lblSLName = New System.Windows.Forms.Label()
        Me.lblNoOfDays = New System.Windows.Forms.Label()
        Me.txtNoOfDays = New System.Windows.Forms.TextBox()
        Me.chkIncludeHoliday = New System.Windows.Forms.CheckBox()
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox()
        Me.lbllvDet = New System.Windows.Forms.Label()
        Me.lblLeaveHdr = New System.Windows.Forms.Label()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.lblLv = New System.Windows.Forms.Label()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.chkIsActive = New System.Windows.Forms.CheckBox()
        Me.lblLeaveList = New System.Windows.Forms.Label()
        CType(Me.grdLeave, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsLeave.SuspendLayout()
        CType(Me.epLeave, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpsearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpsearch.SuspendLayout()
        Me.uegbpHoliday.SuspendLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'grdLeave
        '
        Me.grdLeave.AllowUserToAddRows = False
        Me.grdLeave.AllowUserToDeleteRows = False
        Me.grdLeave.AllowUserToOrderColumns = True
        Me.grdLeave.AllowUserToResizeRows = False
        Me.grdLeave.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdLeave.BackgroundColor = System.Drawing.Color.White
        Me.grdLeave.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdLeave.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdLeave.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdLeave.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdLeave.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdLeave.EnableHeadersVisualStyles = False
        Me.grdLeave.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdLeave.Location = New System.Drawing.Point(24, 80)
        Me.grdLeave.MultiSelect = False
        Me.grdLeave.Name = "grdLeave"
        Me.grdLeave.ReadOnly = True
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdLeave.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdLeave.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.grdLeave.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdLeave.RowTemplate.Height = 20
        Me.grdLeave.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdLeave.Size = New System.Drawing.Size(980, 241)
        Me.grdLeave.TabIndex = 16
        '
        'tsLeave
        '
        Me.tsLeave.BackColor = System.Drawing.Color.White
        Me.tsLeave.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsLeave.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsLeave.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsLeave.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsLeave.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.tssNew, Me.btnSave, Me.tssSave, Me.btnDelete, Me.tssDelete, Me.btnClose, Me.tsptitle, Me.btnShowSearch})
        Me.tsLeave.Location = New System.Drawing.Point(0, 0)
        Me.tsLeave.Name = "tsLeave"
        Me.tsLeave.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsLeave.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsLeave.Size = New System.Drawing.Size(1028, 52)
        Me.tsLeave.TabIndex = 18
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
        Me.tsptitle.Size = New System.Drawing.Size(87, 40)
        Me.tsptitle.Text = "Leave"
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
        'txtName
        '
        Me.txtName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtName.Location = New System.Drawing.Point(167, 354)
        Me.txtName.MaxLength = 100
        Me.txtName.Name = "txtName"
        Me.txtName.Size = New System.Drawing.Size(249, 23)
        Me.txtName.TabIndex = 1
        '
        'lblName
        '
        Me.lblName.AutoSize = True
        Me.lblName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblName.Location = New System.Drawing.Point(38, 354)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(90, 16)
        Me.lblName.TabIndex = 20
        Me.lblName.Text = "Leave Name *"
        '
        'txtNotes
        '
        Me.txtNotes.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotes.Location = New System.Drawing.Point(167, 479)
        Me.txtNotes.MaxLength = 255
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(249, 128)
        Me.txtNotes.TabIndex = 5
        '
        'lblNotes
        '
        Me.lblNotes.AutoSize = True
        Me.lblNotes.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotes.Location = New System.Drawing.Point(38, 479)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(40, 16)
        Me.lblNotes.TabIndex = 22
        Me.lblNotes.Text = "Notes"
        '
        'chkNeedApproval
        '
        Me.chkNeedApproval.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkNeedApproval.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkNeedApproval.Location = New System.Drawing.Point(38, 410)
        Me.chkNeedApproval.Name = "chkNeedApproval"
        Me.chkNeedApproval.Size = New System.Drawing.Size(144, 33)
        Me.chkNeedApproval.TabIndex = 3
        Me.chkNeedApproval.Text = "Need Authorization"
        Me.chkNeedApproval.UseVisualStyleBackColor = True
        '
        'epLeave
        '
        Me.epLeave.ContainerControl = Me
        '
        'grpsearch
        '
        Appearance17.BackColor = System.Drawing.Color.White
        Appearance17.BackColor2 = System.Drawing.Color.White
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance17.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance17.FontData.Name = "Tahoma"
        Appearance17.FontData.SizeInPoints = 12.0!
        Me.grpsearch.Appearance = Appearance17
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance1.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grpsearch.ContentAreaAppearance = Appearance1
        Me.grpsearch.Controls.Add(Me.uegbpHoliday)
        Me.grpsearch.ExpandedSize = New System.Drawing.Size(337, 141)
        Me.grpsearch.ExpansionIndicator = Infragistics.Win.Misc.GroupBoxExpansionIndicator.Button
        Me.grpsearch.ExpansionIndicatorCollapsed = My.Resources.Resources.Search_w_2022
        Me.grpsearch.ExpansionIndicatorExpanded = My.Resources.Resources.Search_w_2022
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance18.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance18.ForeColor = System.Drawing.Color.Black
        Me.grpsearch.HeaderAppearance = Appearance18
        Me.grpsearch.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.TwoColor
        Me.grpsearch.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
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
        Me.grpsearch.Location = New System.Drawing.Point(455, 12)
        Me.grpsearch.Name = "grpsearch"
        Me.grpsearch.Size = New System.Drawing.Size(337, 141)
        Me.grpsearch.TabIndex = 7
        Me.grpsearch.Text = "Search"
        Me.grpsearch.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.grpsearch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.grpsearch.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Analog
        Me.grpsearch.Visible = False
        '
        'uegbpHoliday
        '
        Me.uegbpHoliday.Controls.Add(Me.btnSearchClose)
        Me.uegbpHoliday.Controls.Add(Me.btnShowAll)
        Me.uegbpHoliday.Controls.Add(Me.btnSearch)
        Me.uegbpHoliday.Controls.Add(Me.txtSLName)
        Me.uegbpHoliday.Controls.Add(Me.lblSLName)
        Me.uegbpHoliday.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uegbpHoliday.Location = New System.Drawing.Point(3, 26)
        Me.uegbpHoliday.Name = "uegbpHoliday"
        Me.uegbpHoliday.Size = New System.Drawing.Size(331, 112)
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
        Me.btnSearchClose.Location = New System.Drawing.Point(18, 66)
        Me.btnSearchClose.Name = "btnSearchClose"
        Me.btnSearchClose.Size = New System.Drawing.Size(75, 26)
        Me.btnSearchClose.TabIndex = 70
        Me.btnSearchClose.Text = "Close"
        Me.btnSearchClose.UseVisualStyleBackColor = False
        '
        'btnShowAll
        '
        Me.btnShowAll.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnShowAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnShowAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowAll.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.btnShowAll.Location = New System.Drawing.Point(158, 66)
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
        Me.btnSearch.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.btnSearch.ForeColor = System.Drawing.Color.White
        Me.btnSearch.Location = New System.Drawing.Point(239, 66)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 26)
        Me.btnSearch.TabIndex = 4
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'txtSLName
        '
        Me.txtSLName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtSLName.Location = New System.Drawing.Point(102, 22)
        Me.txtSLName.Name = "txtSLName"
        Me.txtSLName.Size = New System.Drawing.Size(212, 23)
        Me.txtSLName.TabIndex = 2
        '
        'lblSLName
        '
        Me.lblSLName.AutoSize = True
        Me.lblSLName.BackColor = System.Drawing.Color.Transparent
        Me.lblSLName.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSLName.Location = New System.Drawing.Point(15, 26)
        Me.lblSLName.Name = "lblSLName"
        Me.lblSLName.Size = New System.Drawing.Size(78, 16)
        Me.lblSLName.TabIndex = 0
        Me.lblSLName.Text = "Leave Name"
        '
        'lblNoOfDays
        '
        Me.lblNoOfDays.AutoSize = True
        Me.lblNoOfDays.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNoOfDays.Location = New System.Drawing.Point(38, 386)
        Me.lblNoOfDays.Name = "lblNoOfDays"
        Me.lblNoOfDays.Size = New System.Drawing.Size(83, 16)
        Me.lblNoOfDays.TabIndex = 29
        Me.lblNoOfDays.Text = "No Of Days *"
        '
        'txtNoOfDays
        '
        Me.txtNoOfDays.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNoOfDays.Location = New System.Drawing.Point(167, 386)
        Me.txtNoOfDays.MaxLength = 5
        Me.txtNoOfDays.Name = "txtNoOfDays"
        Me.txtNoOfDays.Size = New System.Drawing.Size(249, 23)
        Me.txtNoOfDays.TabIndex = 2
        '
        'chkIncludeHoliday
        '
        Me.chkIncludeHoliday.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIncludeHoliday.Checked = True
        Me.chkIncludeHoliday.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIncludeHoliday.Enabled = False
        Me.chkIncludeHoliday.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIncludeHoliday.Location = New System.Drawing.Point(38, 439)
        Me.chkIncludeHoliday.Name = "chkIncludeHoliday"
        Me.chkIncludeHoliday.Size = New System.Drawing.Size(144, 33)
        Me.chkIncludeHoliday.TabIndex = 4
        Me.chkIncludeHoliday.Text = "Include Holiday"
        Me.chkIncludeHoliday.UseVisualStyleBackColor = True
        '
        'ugbDetails
        '
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance4
        Me.ugbDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Flat
        Me.ugbDetails.Controls.Add(Me.lbllvDet)
        Me.ugbDetails.Controls.Add(Me.lblLeaveHdr)
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Controls.Add(Me.lblLv)
        Me.ugbDetails.Controls.Add(Me.btnPrev)
        Me.ugbDetails.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbDetails.HeaderAppearance = Appearance5
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.ugbDetails.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.External
        Me.ugbDetails.Location = New System.Drawing.Point(0, 688)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(1028, 58)
        Me.ugbDetails.TabIndex = 666
        Me.ugbDetails.Visible = False
        '
        'lbllvDet
        '
        Me.lbllvDet.AutoSize = True
        Me.lbllvDet.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbllvDet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lbllvDet.Location = New System.Drawing.Point(125, 11)
        Me.lbllvDet.Name = "lbllvDet"
        Me.lbllvDet.Size = New System.Drawing.Size(191, 32)
        Me.lbllvDet.TabIndex = 670
        Me.lbllvDet.Text = "Details (Org)"
        '
        'lblLeaveHdr
        '
        Me.lblLeaveHdr.AutoSize = True
        Me.lblLeaveHdr.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeaveHdr.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblLeaveHdr.Location = New System.Drawing.Point(811, 25)
        Me.lblLeaveHdr.Name = "lblLeaveHdr"
        Me.lblLeaveHdr.Size = New System.Drawing.Size(0, 18)
        Me.lblLeaveHdr.TabIndex = 663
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
        Me.lblLv.Size = New System.Drawing.Size(94, 32)
        Me.lblLv.TabIndex = 664
        Me.lblLv.Text = "Leave"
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
        'chkIsActive
        '
        Me.chkIsActive.BackColor = System.Drawing.Color.Transparent
        Me.chkIsActive.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkIsActive.Checked = True
        Me.chkIsActive.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkIsActive.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkIsActive.ForeColor = System.Drawing.Color.Black
        Me.chkIsActive.Location = New System.Drawing.Point(38, 620)
        Me.chkIsActive.Name = "chkIsActive"
        Me.chkIsActive.Size = New System.Drawing.Size(144, 25)
        Me.chkIsActive.TabIndex = 6
        Me.chkIsActive.Text = "Is Active"
        Me.chkIsActive.UseVisualStyleBackColor = False
        '
        'lblLeaveList
        '
        Me.lblLeaveList.AutoSize = True
        Me.lblLeaveList.BackColor = System.Drawing.Color.Transparent
        Me.lblLeaveList.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLeaveList.Location = New System.Drawing.Point(25, 61)
        Me.lblLeaveList.Name = "lblLeaveList"
        Me.lblLeaveList.Size = New System.Drawing.Size(74, 16)
        Me.lblLeaveList.TabIndex = 66483
        Me.lblLeaveList.Text = "Leave List"
        '
        'frmLeave
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me.grpsearch)
        Me.Controls.Add(Me.lblLeaveList)
        Me.Controls.Add(Me.chkIsActive)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me.chkIncludeHoliday)
        Me.Controls.Add(Me.lblNoOfDays)
        Me.Controls.Add(Me.txtNoOfDays)
        Me.Controls.Add(Me.chkNeedApproval)
        Me.Controls.Add(Me.lblNotes)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.txtName)
        Me.Controls.Add(Me.tsLeave)
        Me.Controls.Add(Me.grdLeave)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmLeave"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Leave"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdLeave, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsLeave.ResumeLayout(False)
        Me.tsLeave.PerformLayout()
        CType(Me.epLeave, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grpsearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpsearch.ResumeLayout(False)
        Me.uegbpHoliday.ResumeLayout(False)
        Me.uegbpHoliday.PerformLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdLeave As System.Windows.Forms.DataGridView
    Friend WithEvents tsLeave As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssNew As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssSave As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssDelete As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtName As System.Windows.Forms.TextBox
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents lblNotes As System.Windows.Forms.Label
    Friend WithEvents chkNeedApproval As System.Windows.Forms.CheckBox
    Friend WithEvents epLeave As System.Windows.Forms.ErrorProvider
    Friend WithEvents grpsearch As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents uegbpHoliday As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents btnShowAll As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents txtSLName As System.Windows.Forms.TextBox
    Friend WithEvents lblSLName As System.Windows.Forms.Label
    Friend WithEvents lblNoOfDays As System.Windows.Forms.Label
    Friend WithEvents txtNoOfDays As System.Windows.Forms.TextBox
    Friend WithEvents chkIncludeHoliday As System.Windows.Forms.CheckBox
    Friend WithEvents ugbDetails As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblLeaveHdr As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblLv As System.Windows.Forms.Label
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents lbllvDet As System.Windows.Forms.Label
    Friend WithEvents chkIsActive As System.Windows.Forms.CheckBox
    Friend WithEvents lblLeaveList As System.Windows.Forms.Label
    Friend WithEvents btnSearchClose As System.Windows.Forms.Button
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnShowSearch As System.Windows.Forms.ToolStripButton
End Class
