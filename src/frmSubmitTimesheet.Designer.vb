<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmSubmitTimesheet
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
        Me.components = New System.ComponentModel.Container
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmSubmitTimesheet))
        Me.tsSubTimesheet = New System.Windows.Forms.ToolStrip
        Me.btnNew = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator
        Me.btnDelete = New System.Windows.Forms.ToolStripButton
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator
        Me.tsbView = New System.Windows.Forms.ToolStripButton
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.btnShowSearch = New System.Windows.Forms.ToolStripButton
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel
        Me.dtpToDate = New System.Windows.Forms.DateTimePicker
        Me.dtpFromDate = New System.Windows.Forms.DateTimePicker
        Me.lblToDate = New System.Windows.Forms.Label
        Me.lblFromDate = New System.Windows.Forms.Label
        Me.dtpSubDate = New System.Windows.Forms.DateTimePicker
        Me.lblSubDate = New System.Windows.Forms.Label
        Me.chkSubExpense = New System.Windows.Forms.CheckBox
        Me.txtNotes = New System.Windows.Forms.TextBox
        Me.lblNotes = New System.Windows.Forms.Label
        Me.grdSubTms = New System.Windows.Forms.DataGridView
        Me.epSubTimesheet = New System.Windows.Forms.ErrorProvider(Me.components)
        Me.btnView = New System.Windows.Forms.Button
        Me.grpsearch = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.uegbpSubmitTimesheet = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.btnSearchClose = New System.Windows.Forms.Button
        Me.dtpSToDate = New System.Windows.Forms.DateTimePicker
        Me.btnShowAll = New System.Windows.Forms.Button
        Me.btnSearch = New System.Windows.Forms.Button
        Me.dtpSFromDate = New System.Windows.Forms.DateTimePicker
        Me.lblSFromDate = New System.Windows.Forms.Label
        Me.lblSToDate = New System.Windows.Forms.Label
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblMyRep = New System.Windows.Forms.Label
        Me.lbltsk = New System.Windows.Forms.Label
        Me.btnNext = New System.Windows.Forms.Button
        Me.lblSubTms = New System.Windows.Forms.Label
        Me.btnPrev = New System.Windows.Forms.Button
        Me.lbRejectedDates = New System.Windows.Forms.ListBox
        Me.lblRejectedDates = New System.Windows.Forms.Label
        Me.txtRjReason = New System.Windows.Forms.TextBox
        Me.lblRjRsn = New System.Windows.Forms.Label
        Me.lblSubmitList = New System.Windows.Forms.Label
        Me.btnTSSubmitToDate = New System.Windows.Forms.Button
        Me.cmsToDate = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.tsmiWeek = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmiMonth = New System.Windows.Forms.ToolStripMenuItem
        Me.tsSubTimesheet.SuspendLayout()
        CType(Me.grdSubTms, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.epSubTimesheet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grpsearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpsearch.SuspendLayout()
        Me.uegbpSubmitTimesheet.SuspendLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        Me.cmsToDate.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsSubTimesheet
        '
        Me.tsSubTimesheet.BackColor = System.Drawing.Color.White
        Me.tsSubTimesheet.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsSubTimesheet.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsSubTimesheet.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsSubTimesheet.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsSubTimesheet.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.ToolStripSeparator1, Me.btnSave, Me.ToolStripSeparator4, Me.btnDelete, Me.ToolStripSeparator2, Me.tsbView, Me.btnClose, Me.btnShowSearch, Me.tsptitle})
        Me.tsSubTimesheet.Location = New System.Drawing.Point(0, 0)
        Me.tsSubTimesheet.Name = "tsSubTimesheet"
        Me.tsSubTimesheet.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsSubTimesheet.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsSubTimesheet.Size = New System.Drawing.Size(1028, 52)
        Me.tsSubTimesheet.TabIndex = 13
        '
        'btnNew
        '
        Me.btnNew.Image = My.Resources.New2022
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
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 43)
        Me.ToolStripSeparator1.Visible = False
        '
        'btnSave
        '
        Me.btnSave.Image = My.Resources.Save2022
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
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(6, 43)
        Me.ToolStripSeparator4.Visible = False
        '
        'btnDelete
        '
        Me.btnDelete.Image = My.Resources.Delete
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(47, 40)
        Me.btnDelete.Text = "Delete"
        Me.btnDelete.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnDelete.Visible = False
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 42)
        Me.ToolStripSeparator2.Visible = False
        '
        'tsbView
        '
        Me.tsbView.Image = My.Resources.View2022
        Me.tsbView.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbView.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsbView.Name = "tsbView"
        Me.tsbView.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbView.Size = New System.Drawing.Size(58, 40)
        Me.tsbView.Text = "View"
        Me.tsbView.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(29, 39)
        Me.btnClose.Text = "r"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnClose.ToolTipText = "Close"
        '
        'btnShowSearch
        '
        Me.btnShowSearch.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.btnShowSearch.ForeColor = System.Drawing.Color.Black
        Me.btnShowSearch.Image = My.Resources.Search2022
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
        Me.tsptitle.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.tsptitle.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsptitle.Name = "tsptitle"
        Me.tsptitle.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tsptitle.Size = New System.Drawing.Size(92, 40)
        Me.tsptitle.Text = "My Submit"
        '
        'dtpToDate
        '
        Me.dtpToDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpToDate.Location = New System.Drawing.Point(303, 403)
        Me.dtpToDate.Name = "dtpToDate"
        Me.dtpToDate.Size = New System.Drawing.Size(106, 23)
        Me.dtpToDate.TabIndex = 3
        '
        'dtpFromDate
        '
        Me.dtpFromDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpFromDate.Location = New System.Drawing.Point(151, 403)
        Me.dtpFromDate.Name = "dtpFromDate"
        Me.dtpFromDate.Size = New System.Drawing.Size(111, 23)
        Me.dtpFromDate.TabIndex = 2
        '
        'lblToDate
        '
        Me.lblToDate.AutoSize = True
        Me.lblToDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblToDate.Location = New System.Drawing.Point(281, 407)
        Me.lblToDate.Name = "lblToDate"
        Me.lblToDate.Size = New System.Drawing.Size(23, 16)
        Me.lblToDate.TabIndex = 29
        Me.lblToDate.Text = "To"
        '
        'lblFromDate
        '
        Me.lblFromDate.AutoSize = True
        Me.lblFromDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblFromDate.Location = New System.Drawing.Point(39, 407)
        Me.lblFromDate.Name = "lblFromDate"
        Me.lblFromDate.Size = New System.Drawing.Size(68, 16)
        Me.lblFromDate.TabIndex = 28
        Me.lblFromDate.Text = "From Date"
        '
        'dtpSubDate
        '
        Me.dtpSubDate.Enabled = False
        Me.dtpSubDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpSubDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpSubDate.Location = New System.Drawing.Point(151, 372)
        Me.dtpSubDate.Name = "dtpSubDate"
        Me.dtpSubDate.Size = New System.Drawing.Size(111, 23)
        Me.dtpSubDate.TabIndex = 1
        '
        'lblSubDate
        '
        Me.lblSubDate.AutoSize = True
        Me.lblSubDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubDate.Location = New System.Drawing.Point(39, 376)
        Me.lblSubDate.Name = "lblSubDate"
        Me.lblSubDate.Size = New System.Drawing.Size(34, 16)
        Me.lblSubDate.TabIndex = 31
        Me.lblSubDate.Text = "Date"
        '
        'chkSubExpense
        '
        Me.chkSubExpense.CheckAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.chkSubExpense.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkSubExpense.Location = New System.Drawing.Point(37, 435)
        Me.chkSubExpense.Name = "chkSubExpense"
        Me.chkSubExpense.Size = New System.Drawing.Size(127, 19)
        Me.chkSubExpense.TabIndex = 4
        Me.chkSubExpense.Text = "Submit Expense"
        Me.chkSubExpense.UseVisualStyleBackColor = True
        Me.chkSubExpense.Visible = False
        '
        'txtNotes
        '
        Me.txtNotes.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtNotes.Location = New System.Drawing.Point(151, 462)
        Me.txtNotes.MaxLength = 255
        Me.txtNotes.Multiline = True
        Me.txtNotes.Name = "txtNotes"
        Me.txtNotes.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtNotes.Size = New System.Drawing.Size(351, 210)
        Me.txtNotes.TabIndex = 5
        '
        'lblNotes
        '
        Me.lblNotes.AutoSize = True
        Me.lblNotes.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblNotes.Location = New System.Drawing.Point(39, 465)
        Me.lblNotes.Name = "lblNotes"
        Me.lblNotes.Size = New System.Drawing.Size(40, 16)
        Me.lblNotes.TabIndex = 34
        Me.lblNotes.Text = "Notes"
        '
        'grdSubTms
        '
        Me.grdSubTms.AllowUserToAddRows = False
        Me.grdSubTms.AllowUserToDeleteRows = False
        Me.grdSubTms.AllowUserToOrderColumns = True
        Me.grdSubTms.AllowUserToResizeRows = False
        Me.grdSubTms.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdSubTms.BackgroundColor = System.Drawing.Color.White
        Me.grdSubTms.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdSubTms.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdSubTms.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle4.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle4.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle4.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdSubTms.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.grdSubTms.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdSubTms.EnableHeadersVisualStyles = False
        Me.grdSubTms.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdSubTms.Location = New System.Drawing.Point(28, 90)
        Me.grdSubTms.MultiSelect = False
        Me.grdSubTms.Name = "grdSubTms"
        Me.grdSubTms.ReadOnly = True
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdSubTms.RowHeadersDefaultCellStyle = DataGridViewCellStyle5
        Me.grdSubTms.RowHeadersVisible = False
        DataGridViewCellStyle6.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle6.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle6.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle6.SelectionForeColor = System.Drawing.Color.Black
        Me.grdSubTms.RowsDefaultCellStyle = DataGridViewCellStyle6
        Me.grdSubTms.RowTemplate.Height = 20
        Me.grdSubTms.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdSubTms.Size = New System.Drawing.Size(976, 228)
        Me.grdSubTms.TabIndex = 35
        '
        'epSubTimesheet
        '
        Me.epSubTimesheet.ContainerControl = Me
        '
        'btnView
        '
        Me.btnView.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnView.Location = New System.Drawing.Point(427, 429)
        Me.btnView.Name = "btnView"
        Me.btnView.Size = New System.Drawing.Size(75, 23)
        Me.btnView.TabIndex = 52
        Me.btnView.Text = "View"
        Me.btnView.UseVisualStyleBackColor = True
        Me.btnView.Visible = False
        '
        'grpsearch
        '
        Appearance31.BackColor = System.Drawing.Color.White
        Appearance31.BackColor2 = System.Drawing.Color.White
        Appearance31.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance31.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance31.FontData.Name = "Tahoma"
        Appearance31.FontData.SizeInPoints = 12.0!
        Me.grpsearch.Appearance = Appearance31
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance1.BackHatchStyle = Infragistics.Win.BackHatchStyle.None
        Appearance1.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grpsearch.ContentAreaAppearance = Appearance1
        Me.grpsearch.Controls.Add(Me.uegbpSubmitTimesheet)
        Me.grpsearch.ExpandedSize = New System.Drawing.Size(375, 136)
        Me.grpsearch.ExpansionIndicator = Infragistics.Win.Misc.GroupBoxExpansionIndicator.Far
        Me.grpsearch.ExpansionIndicatorCollapsed = My.Resources.Search_w_2022
        Me.grpsearch.ExpansionIndicatorExpanded = My.Resources.Search_w_2022
        Appearance32.BackGradientStyle = Infragistics.Win.GradientStyle.None
        Appearance32.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance32.ForeColor = System.Drawing.Color.Black
        Me.grpsearch.HeaderAppearance = Appearance32
        Me.grpsearch.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.WindowsVista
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
        Appearance4.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.grpsearch.HeaderHotTrackingAppearance = Appearance4
        Me.grpsearch.Location = New System.Drawing.Point(416, 12)
        Me.grpsearch.Name = "grpsearch"
        Me.grpsearch.Size = New System.Drawing.Size(375, 136)
        Me.grpsearch.TabIndex = 53
        Me.grpsearch.Text = "Search"
        Me.grpsearch.UseHotTracking = Infragistics.Win.DefaultableBoolean.[False]
        Me.grpsearch.UseOsThemes = Infragistics.Win.DefaultableBoolean.[False]
        Me.grpsearch.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.VisualStudio2005
        Me.grpsearch.Visible = False
        '
        'uegbpSubmitTimesheet
        '
        Me.uegbpSubmitTimesheet.Controls.Add(Me.btnSearchClose)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.dtpSToDate)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.btnShowAll)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.btnSearch)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.dtpSFromDate)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.lblSFromDate)
        Me.uegbpSubmitTimesheet.Controls.Add(Me.lblSToDate)
        Me.uegbpSubmitTimesheet.Dock = System.Windows.Forms.DockStyle.Fill
        Me.uegbpSubmitTimesheet.Location = New System.Drawing.Point(3, 26)
        Me.uegbpSubmitTimesheet.Name = "uegbpSubmitTimesheet"
        Me.uegbpSubmitTimesheet.Size = New System.Drawing.Size(369, 107)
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
        Me.btnSearchClose.Location = New System.Drawing.Point(19, 58)
        Me.btnSearchClose.Name = "btnSearchClose"
        Me.btnSearchClose.Size = New System.Drawing.Size(75, 26)
        Me.btnSearchClose.TabIndex = 68
        Me.btnSearchClose.Text = "Close"
        Me.btnSearchClose.UseVisualStyleBackColor = False
        '
        'dtpSToDate
        '
        Me.dtpSToDate.Checked = False
        Me.dtpSToDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpSToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpSToDate.Location = New System.Drawing.Point(234, 16)
        Me.dtpSToDate.Name = "dtpSToDate"
        Me.dtpSToDate.ShowCheckBox = True
        Me.dtpSToDate.Size = New System.Drawing.Size(115, 23)
        Me.dtpSToDate.TabIndex = 31
        '
        'btnShowAll
        '
        Me.btnShowAll.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnShowAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnShowAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowAll.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnShowAll.Location = New System.Drawing.Point(186, 58)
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
        Me.btnSearch.Location = New System.Drawing.Point(274, 58)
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
        Me.dtpSFromDate.Location = New System.Drawing.Point(90, 16)
        Me.dtpSFromDate.Name = "dtpSFromDate"
        Me.dtpSFromDate.ShowCheckBox = True
        Me.dtpSFromDate.Size = New System.Drawing.Size(107, 23)
        Me.dtpSFromDate.TabIndex = 30
        '
        'lblSFromDate
        '
        Me.lblSFromDate.AutoSize = True
        Me.lblSFromDate.BackColor = System.Drawing.Color.Transparent
        Me.lblSFromDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSFromDate.Location = New System.Drawing.Point(15, 20)
        Me.lblSFromDate.Name = "lblSFromDate"
        Me.lblSFromDate.Size = New System.Drawing.Size(68, 16)
        Me.lblSFromDate.TabIndex = 32
        Me.lblSFromDate.Text = "From Date"
        '
        'lblSToDate
        '
        Me.lblSToDate.AutoSize = True
        Me.lblSToDate.BackColor = System.Drawing.Color.Transparent
        Me.lblSToDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSToDate.Location = New System.Drawing.Point(211, 20)
        Me.lblSToDate.Name = "lblSToDate"
        Me.lblSToDate.Size = New System.Drawing.Size(23, 16)
        Me.lblSToDate.TabIndex = 33
        Me.lblSToDate.Text = "To"
        '
        'ugbDetails
        '
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance5
        Me.ugbDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Me.ugbDetails.Controls.Add(Me.lblMyRep)
        Me.ugbDetails.Controls.Add(Me.lbltsk)
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Controls.Add(Me.lblSubTms)
        Me.ugbDetails.Controls.Add(Me.btnPrev)
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbDetails.HeaderAppearance = Appearance6
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1Etched
        Me.ugbDetails.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.BottomRight
        Me.ugbDetails.Location = New System.Drawing.Point(0, 688)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(1022, 58)
        Me.ugbDetails.TabIndex = 670
        Me.ugbDetails.Visible = False
        '
        'lblMyRep
        '
        Me.lblMyRep.AutoSize = True
        Me.lblMyRep.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMyRep.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMyRep.Location = New System.Drawing.Point(142, 11)
        Me.lblMyRep.Name = "lblMyRep"
        Me.lblMyRep.Size = New System.Drawing.Size(155, 32)
        Me.lblMyRep.TabIndex = 667
        Me.lblMyRep.Text = "Timesheet"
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
        Me.btnNext.BackgroundImage = My.Resources.green_right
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
        Me.lblSubTms.Size = New System.Drawing.Size(111, 32)
        Me.lblSubTms.TabIndex = 664
        Me.lblSubTms.Text = "Submit"
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.Color.Transparent
        Me.btnPrev.BackgroundImage = My.Resources.green_left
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
        'lbRejectedDates
        '
        Me.lbRejectedDates.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lbRejectedDates.FormattingEnabled = True
        Me.lbRejectedDates.ItemHeight = 16
        Me.lbRejectedDates.Location = New System.Drawing.Point(672, 528)
        Me.lbRejectedDates.Name = "lbRejectedDates"
        Me.lbRejectedDates.ScrollAlwaysVisible = True
        Me.lbRejectedDates.Size = New System.Drawing.Size(308, 132)
        Me.lbRejectedDates.TabIndex = 671
        Me.lbRejectedDates.Visible = False
        '
        'lblRejectedDates
        '
        Me.lblRejectedDates.AutoSize = True
        Me.lblRejectedDates.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRejectedDates.Location = New System.Drawing.Point(560, 528)
        Me.lblRejectedDates.Name = "lblRejectedDates"
        Me.lblRejectedDates.Size = New System.Drawing.Size(94, 16)
        Me.lblRejectedDates.TabIndex = 672
        Me.lblRejectedDates.Text = "Rejected Dates"
        Me.lblRejectedDates.Visible = False
        '
        'txtRjReason
        '
        Me.txtRjReason.BackColor = System.Drawing.Color.White
        Me.txtRjReason.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.txtRjReason.Location = New System.Drawing.Point(672, 372)
        Me.txtRjReason.MaxLength = 255
        Me.txtRjReason.Multiline = True
        Me.txtRjReason.Name = "txtRjReason"
        Me.txtRjReason.ReadOnly = True
        Me.txtRjReason.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.txtRjReason.Size = New System.Drawing.Size(308, 140)
        Me.txtRjReason.TabIndex = 673
        Me.txtRjReason.Visible = False
        '
        'lblRjRsn
        '
        Me.lblRjRsn.AutoSize = True
        Me.lblRjRsn.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRjRsn.Location = New System.Drawing.Point(560, 376)
        Me.lblRjRsn.Name = "lblRjRsn"
        Me.lblRjRsn.Size = New System.Drawing.Size(104, 16)
        Me.lblRjRsn.TabIndex = 674
        Me.lblRjRsn.Text = "Rejected Reason"
        Me.lblRjRsn.Visible = False
        '
        'lblSubmitList
        '
        Me.lblSubmitList.AutoSize = True
        Me.lblSubmitList.BackColor = System.Drawing.Color.Transparent
        Me.lblSubmitList.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSubmitList.Location = New System.Drawing.Point(27, 70)
        Me.lblSubmitList.Name = "lblSubmitList"
        Me.lblSubmitList.Size = New System.Drawing.Size(79, 16)
        Me.lblSubmitList.TabIndex = 66482
        Me.lblSubmitList.Text = "Submit List"
        '
        'btnTSSubmitToDate
        '
        Me.btnTSSubmitToDate.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnTSSubmitToDate.ContextMenuStrip = Me.cmsToDate
        Me.btnTSSubmitToDate.FlatAppearance.BorderSize = 0
        Me.btnTSSubmitToDate.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Me.btnTSSubmitToDate.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnTSSubmitToDate.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnTSSubmitToDate.ForeColor = System.Drawing.Color.Black
        Me.btnTSSubmitToDate.Location = New System.Drawing.Point(421, 405)
        Me.btnTSSubmitToDate.Name = "btnTSSubmitToDate"
        Me.btnTSSubmitToDate.Size = New System.Drawing.Size(22, 22)
        Me.btnTSSubmitToDate.TabIndex = 66483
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
        'frmSubmitTimesheet
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me.btnTSSubmitToDate)
        Me.Controls.Add(Me.lblSubmitList)
        Me.Controls.Add(Me.txtRjReason)
        Me.Controls.Add(Me.lblRjRsn)
        Me.Controls.Add(Me.lblRejectedDates)
        Me.Controls.Add(Me.lbRejectedDates)
        Me.Controls.Add(Me.grpsearch)
        Me.Controls.Add(Me.btnView)
        Me.Controls.Add(Me.grdSubTms)
        Me.Controls.Add(Me.txtNotes)
        Me.Controls.Add(Me.lblNotes)
        Me.Controls.Add(Me.chkSubExpense)
        Me.Controls.Add(Me.lblSubDate)
        Me.Controls.Add(Me.dtpSubDate)
        Me.Controls.Add(Me.dtpToDate)
        Me.Controls.Add(Me.dtpFromDate)
        Me.Controls.Add(Me.lblToDate)
        Me.Controls.Add(Me.lblFromDate)
        Me.Controls.Add(Me.tsSubTimesheet)
        Me.Controls.Add(Me.ugbDetails)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmSubmitTimesheet"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Submit Timesheet"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tsSubTimesheet.ResumeLayout(False)
        Me.tsSubTimesheet.PerformLayout()
        CType(Me.grdSubTms, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.epSubTimesheet, System.ComponentModel.ISupportInitialize).EndInit()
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
    Friend WithEvents tsSubTimesheet As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents dtpToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblToDate As System.Windows.Forms.Label
    Friend WithEvents lblFromDate As System.Windows.Forms.Label
    Friend WithEvents dtpSubDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblSubDate As System.Windows.Forms.Label
    Friend WithEvents chkSubExpense As System.Windows.Forms.CheckBox
    Friend WithEvents txtNotes As System.Windows.Forms.TextBox
    Friend WithEvents lblNotes As System.Windows.Forms.Label
    Friend WithEvents grdSubTms As System.Windows.Forms.DataGridView
    Friend WithEvents epSubTimesheet As System.Windows.Forms.ErrorProvider
    Friend WithEvents btnView As System.Windows.Forms.Button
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
    Friend WithEvents lblSubTms As System.Windows.Forms.Label
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents lblMyRep As System.Windows.Forms.Label
    Friend WithEvents lbRejectedDates As System.Windows.Forms.ListBox
    Friend WithEvents lblRejectedDates As System.Windows.Forms.Label
    Friend WithEvents tsbView As System.Windows.Forms.ToolStripButton
    Friend WithEvents txtRjReason As System.Windows.Forms.TextBox
    Friend WithEvents lblRjRsn As System.Windows.Forms.Label
    Friend WithEvents btnShowSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblSubmitList As System.Windows.Forms.Label
    Friend WithEvents btnSearchClose As System.Windows.Forms.Button
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnTSSubmitToDate As System.Windows.Forms.Button
    Friend WithEvents cmsToDate As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents tsmiWeek As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmiMonth As System.Windows.Forms.ToolStripMenuItem
End Class
