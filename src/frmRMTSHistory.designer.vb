<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRMTSHistory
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
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.grdApprovedTimesheet = New System.Windows.Forms.DataGridView
        Me.tsApproveTimesheet = New System.Windows.Forms.ToolStrip
        Me.tssNew = New System.Windows.Forms.ToolStripSeparator
        Me.btnReject = New System.Windows.Forms.ToolStripButton
        Me.tssSave = New System.Windows.Forms.ToolStripSeparator
        Me.tssDelete = New System.Windows.Forms.ToolStripSeparator
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel
        Me.btnShowSearch = New System.Windows.Forms.ToolStripButton
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblMyRep = New System.Windows.Forms.Label
        Me.lbltsk = New System.Windows.Forms.Label
        Me.lblAppTms = New System.Windows.Forms.Label
        Me.grpsearch = New Infragistics.Win.Misc.UltraExpandableGroupBox
        Me.UltraExpandableGroupBoxPanel1 = New Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
        Me.btnSearchClose = New System.Windows.Forms.Button
        Me.dtpSToDate = New System.Windows.Forms.DateTimePicker
        Me.dtpSFromDate = New System.Windows.Forms.DateTimePicker
        Me.lblSFromDate = New System.Windows.Forms.Label
        Me.lblSToDate = New System.Windows.Forms.Label
        Me.btnShowAll = New System.Windows.Forms.Button
        Me.btnSearch = New System.Windows.Forms.Button
        Me.CboSEmployee = New System.Windows.Forms.ComboBox
        Me.lblProManager = New System.Windows.Forms.Label
        Me.lblTimesheetHistoryrList = New System.Windows.Forms.Label
        Me.epRMTimeSheetHistory = New System.Windows.Forms.ErrorProvider(Me.components)
        CType(Me.grdApprovedTimesheet, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsApproveTimesheet.SuspendLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        CType(Me.grpsearch, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.grpsearch.SuspendLayout()
        Me.UltraExpandableGroupBoxPanel1.SuspendLayout()
        CType(Me.epRMTimeSheetHistory, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'grdApprovedTimesheet
        '
        Me.grdApprovedTimesheet.AllowUserToAddRows = False
        Me.grdApprovedTimesheet.AllowUserToDeleteRows = False
        Me.grdApprovedTimesheet.AllowUserToOrderColumns = True
        Me.grdApprovedTimesheet.AllowUserToResizeRows = False
        Me.grdApprovedTimesheet.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.grdApprovedTimesheet.BackgroundColor = System.Drawing.Color.White
        Me.grdApprovedTimesheet.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdApprovedTimesheet.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdApprovedTimesheet.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdApprovedTimesheet.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle3
        Me.grdApprovedTimesheet.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdApprovedTimesheet.EnableHeadersVisualStyles = False
        Me.grdApprovedTimesheet.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdApprovedTimesheet.Location = New System.Drawing.Point(32, 99)
        Me.grdApprovedTimesheet.MultiSelect = False
        Me.grdApprovedTimesheet.Name = "grdApprovedTimesheet"
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.grdApprovedTimesheet.RowHeadersDefaultCellStyle = DataGridViewCellStyle4
        Me.grdApprovedTimesheet.RowHeadersVisible = False
        DataGridViewCellStyle5.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle5.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle5.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle5.SelectionForeColor = System.Drawing.Color.Black
        Me.grdApprovedTimesheet.RowsDefaultCellStyle = DataGridViewCellStyle5
        Me.grdApprovedTimesheet.RowTemplate.Height = 20
        Me.grdApprovedTimesheet.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdApprovedTimesheet.Size = New System.Drawing.Size(957, 611)
        Me.grdApprovedTimesheet.TabIndex = 0
        Me.grdApprovedTimesheet.TabStop = False
        '
        'tsApproveTimesheet
        '
        Me.tsApproveTimesheet.BackColor = System.Drawing.Color.White
        Me.tsApproveTimesheet.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsApproveTimesheet.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsApproveTimesheet.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsApproveTimesheet.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsApproveTimesheet.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tssNew, Me.btnReject, Me.tssSave, Me.tssDelete, Me.btnClose, Me.tsptitle, Me.btnShowSearch})
        Me.tsApproveTimesheet.Location = New System.Drawing.Point(0, 0)
        Me.tsApproveTimesheet.Name = "tsApproveTimesheet"
        Me.tsApproveTimesheet.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsApproveTimesheet.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsApproveTimesheet.Size = New System.Drawing.Size(1022, 54)
        Me.tsApproveTimesheet.TabIndex = 676
        '
        'tssNew
        '
        Me.tssNew.Name = "tssNew"
        Me.tssNew.Size = New System.Drawing.Size(6, 44)
        Me.tssNew.Visible = False
        '
        'btnReject
        '
        Me.btnReject.ForeColor = System.Drawing.Color.Black
        Me.btnReject.Image = My.Resources.Resources.RejectHistory2022
        Me.btnReject.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnReject.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnReject.Name = "btnReject"
        Me.btnReject.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnReject.Size = New System.Drawing.Size(66, 40)
        Me.btnReject.Text = "Reject"
        Me.btnReject.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'tssSave
        '
        Me.tssSave.Name = "tssSave"
        Me.tssSave.Size = New System.Drawing.Size(6, 44)
        Me.tssSave.Visible = False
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
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ForeColor = System.Drawing.Color.Black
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
        Me.tsptitle.Size = New System.Drawing.Size(188, 42)
        Me.tsptitle.Text = "Timesheet history (RM)"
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
        'ugbDetails
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance1
        Me.ugbDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Flat
        Me.ugbDetails.Controls.Add(Me.lblMyRep)
        Me.ugbDetails.Controls.Add(Me.lbltsk)
        Me.ugbDetails.Controls.Add(Me.lblAppTms)
        Appearance22.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbDetails.HeaderAppearance = Appearance22
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.ugbDetails.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.RightBottom
        Me.ugbDetails.Location = New System.Drawing.Point(0, 688)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(1022, 58)
        Me.ugbDetails.TabIndex = 677
        Me.ugbDetails.Visible = False
        '
        'lblMyRep
        '
        Me.lblMyRep.AutoSize = True
        Me.lblMyRep.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMyRep.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblMyRep.Location = New System.Drawing.Point(166, 11)
        Me.lblMyRep.Name = "lblMyRep"
        Me.lblMyRep.Size = New System.Drawing.Size(111, 32)
        Me.lblMyRep.TabIndex = 667
        Me.lblMyRep.Text = "History"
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
        'lblAppTms
        '
        Me.lblAppTms.AutoSize = True
        Me.lblAppTms.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblAppTms.ForeColor = System.Drawing.Color.White
        Me.lblAppTms.Location = New System.Drawing.Point(12, 11)
        Me.lblAppTms.Name = "lblAppTms"
        Me.lblAppTms.Size = New System.Drawing.Size(155, 32)
        Me.lblAppTms.TabIndex = 664
        Me.lblAppTms.Text = "Timesheet"
        '
        'grpsearch
        '
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BackColor2 = System.Drawing.Color.White
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance2.FontData.Name = "Tahoma"
        Appearance2.FontData.SizeInPoints = 12.0!
        Me.grpsearch.Appearance = Appearance2
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.BackHatchStyle = Infragistics.Win.BackHatchStyle.ForwardDiagonal
        Appearance23.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grpsearch.ContentAreaAppearance = Appearance23
        Me.grpsearch.Controls.Add(Me.UltraExpandableGroupBoxPanel1)
        Me.grpsearch.ExpandedSize = New System.Drawing.Size(411, 175)
        Me.grpsearch.ExpansionIndicator = Infragistics.Win.Misc.GroupBoxExpansionIndicator.CheckBox
        Me.grpsearch.ExpansionIndicatorCollapsed = My.Resources.Resources.Search_w_2022
        Me.grpsearch.ExpansionIndicatorExpanded = My.Resources.Resources.Search_w_2022
        Me.grpsearch.Font = New System.Drawing.Font("Tahoma", 8.25!)
        Me.grpsearch.ForeColor = System.Drawing.Color.Black
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance24.ForeColor = System.Drawing.Color.Black
        Me.grpsearch.HeaderAppearance = Appearance24
        Me.grpsearch.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded4
        Me.grpsearch.HeaderClickAction = Infragistics.Win.Misc.GroupBoxHeaderClickAction.ToggleExpansion
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance25.FontData.BoldAsString = "False"
        Appearance25.ForeColor = System.Drawing.Color.White
        Me.grpsearch.HeaderCollapsedAppearance = Appearance25
        Appearance27.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance27.BorderColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Appearance27.FontData.BoldAsString = "False"
        Appearance27.ForeColor = System.Drawing.Color.White
        Me.grpsearch.HeaderExpandedAppearance = Appearance27
        Appearance9.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.grpsearch.HeaderHotTrackingAppearance = Appearance9
        Me.grpsearch.Location = New System.Drawing.Point(348, 12)
        Me.grpsearch.Name = "grpsearch"
        Me.grpsearch.Size = New System.Drawing.Size(411, 175)
        Me.grpsearch.TabIndex = 678
        Me.grpsearch.Text = "Search"
        Me.grpsearch.ViewStyle = Infragistics.Win.Misc.GroupBoxViewStyle.Office2003
        Me.grpsearch.Visible = False
        '
        'UltraExpandableGroupBoxPanel1
        '
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnSearchClose)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.dtpSToDate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.dtpSFromDate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblSFromDate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblSToDate)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnShowAll)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.btnSearch)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.CboSEmployee)
        Me.UltraExpandableGroupBoxPanel1.Controls.Add(Me.lblProManager)
        Me.UltraExpandableGroupBoxPanel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.UltraExpandableGroupBoxPanel1.Location = New System.Drawing.Point(3, 26)
        Me.UltraExpandableGroupBoxPanel1.Name = "UltraExpandableGroupBoxPanel1"
        Me.UltraExpandableGroupBoxPanel1.Size = New System.Drawing.Size(405, 146)
        Me.UltraExpandableGroupBoxPanel1.TabIndex = 0
        '
        'btnSearchClose
        '
        Me.btnSearchClose.BackColor = System.Drawing.Color.White
        Me.btnSearchClose.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnSearchClose.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnSearchClose.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnSearchClose.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.btnSearchClose.ForeColor = System.Drawing.Color.Black
        Me.btnSearchClose.Location = New System.Drawing.Point(22, 104)
        Me.btnSearchClose.Name = "btnSearchClose"
        Me.btnSearchClose.Size = New System.Drawing.Size(75, 26)
        Me.btnSearchClose.TabIndex = 72
        Me.btnSearchClose.Text = "Close"
        Me.btnSearchClose.UseVisualStyleBackColor = False
        '
        'dtpSToDate
        '
        Me.dtpSToDate.Checked = False
        Me.dtpSToDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpSToDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpSToDate.Location = New System.Drawing.Point(253, 27)
        Me.dtpSToDate.Name = "dtpSToDate"
        Me.dtpSToDate.ShowCheckBox = True
        Me.dtpSToDate.Size = New System.Drawing.Size(127, 23)
        Me.dtpSToDate.TabIndex = 2
        '
        'dtpSFromDate
        '
        Me.dtpSFromDate.Checked = False
        Me.dtpSFromDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.dtpSFromDate.Format = System.Windows.Forms.DateTimePickerFormat.[Short]
        Me.dtpSFromDate.Location = New System.Drawing.Point(96, 27)
        Me.dtpSFromDate.Name = "dtpSFromDate"
        Me.dtpSFromDate.ShowCheckBox = True
        Me.dtpSFromDate.Size = New System.Drawing.Size(123, 23)
        Me.dtpSFromDate.TabIndex = 1
        '
        'lblSFromDate
        '
        Me.lblSFromDate.AutoSize = True
        Me.lblSFromDate.BackColor = System.Drawing.Color.Transparent
        Me.lblSFromDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSFromDate.Location = New System.Drawing.Point(22, 30)
        Me.lblSFromDate.Name = "lblSFromDate"
        Me.lblSFromDate.Size = New System.Drawing.Size(68, 16)
        Me.lblSFromDate.TabIndex = 36
        Me.lblSFromDate.Text = "From Date"
        '
        'lblSToDate
        '
        Me.lblSToDate.AutoSize = True
        Me.lblSToDate.BackColor = System.Drawing.Color.Transparent
        Me.lblSToDate.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblSToDate.Location = New System.Drawing.Point(230, 30)
        Me.lblSToDate.Name = "lblSToDate"
        Me.lblSToDate.Size = New System.Drawing.Size(23, 16)
        Me.lblSToDate.TabIndex = 37
        Me.lblSToDate.Text = "To"
        '
        'btnShowAll
        '
        Me.btnShowAll.FlatAppearance.BorderColor = System.Drawing.Color.Gray
        Me.btnShowAll.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(253, Byte), Integer), CType(CType(241, Byte), Integer), CType(CType(232, Byte), Integer))
        Me.btnShowAll.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnShowAll.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.btnShowAll.Location = New System.Drawing.Point(211, 104)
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
        Me.btnSearch.Location = New System.Drawing.Point(305, 104)
        Me.btnSearch.Name = "btnSearch"
        Me.btnSearch.Size = New System.Drawing.Size(75, 26)
        Me.btnSearch.TabIndex = 4
        Me.btnSearch.Text = "Search"
        Me.btnSearch.UseVisualStyleBackColor = False
        '
        'CboSEmployee
        '
        Me.CboSEmployee.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CboSEmployee.FormattingEnabled = True
        Me.CboSEmployee.Location = New System.Drawing.Point(96, 61)
        Me.CboSEmployee.Name = "CboSEmployee"
        Me.CboSEmployee.Size = New System.Drawing.Size(284, 24)
        Me.CboSEmployee.TabIndex = 3
        '
        'lblProManager
        '
        Me.lblProManager.AutoSize = True
        Me.lblProManager.BackColor = System.Drawing.Color.Transparent
        Me.lblProManager.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProManager.Location = New System.Drawing.Point(22, 65)
        Me.lblProManager.Name = "lblProManager"
        Me.lblProManager.Size = New System.Drawing.Size(63, 16)
        Me.lblProManager.TabIndex = 1
        Me.lblProManager.Text = "Employee"
        '
        'lblTimesheetHistoryrList
        '
        Me.lblTimesheetHistoryrList.AutoSize = True
        Me.lblTimesheetHistoryrList.BackColor = System.Drawing.Color.Transparent
        Me.lblTimesheetHistoryrList.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTimesheetHistoryrList.Location = New System.Drawing.Point(32, 80)
        Me.lblTimesheetHistoryrList.Name = "lblTimesheetHistoryrList"
        Me.lblTimesheetHistoryrList.Size = New System.Drawing.Size(125, 16)
        Me.lblTimesheetHistoryrList.TabIndex = 66485
        Me.lblTimesheetHistoryrList.Text = "Timesheet History"
        '
        'epRMTimeSheetHistory
        '
        Me.epRMTimeSheetHistory.ContainerControl = Me
        '
        'frmRMTSHistory
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1022, 746)
        Me.Controls.Add(Me.grpsearch)
        Me.Controls.Add(Me.grdApprovedTimesheet)
        Me.Controls.Add(Me.lblTimesheetHistoryrList)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me.tsApproveTimesheet)
        Me.Name = "frmRMTSHistory"
        Me.Text = "Timesheet History"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.grdApprovedTimesheet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsApproveTimesheet.ResumeLayout(False)
        Me.tsApproveTimesheet.PerformLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        CType(Me.grpsearch, System.ComponentModel.ISupportInitialize).EndInit()
        Me.grpsearch.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.ResumeLayout(False)
        Me.UltraExpandableGroupBoxPanel1.PerformLayout()
        CType(Me.epRMTimeSheetHistory, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents grdApprovedTimesheet As System.Windows.Forms.DataGridView
    Friend WithEvents tsApproveTimesheet As System.Windows.Forms.ToolStrip
    Friend WithEvents tssNew As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnReject As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssSave As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents tssDelete As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents ugbDetails As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblMyRep As System.Windows.Forms.Label
    Friend WithEvents lbltsk As System.Windows.Forms.Label
    Friend WithEvents lblAppTms As System.Windows.Forms.Label
    Friend WithEvents grpsearch As Infragistics.Win.Misc.UltraExpandableGroupBox
    Friend WithEvents UltraExpandableGroupBoxPanel1 As Infragistics.Win.Misc.UltraExpandableGroupBoxPanel
    Friend WithEvents btnShowAll As System.Windows.Forms.Button
    Friend WithEvents btnSearch As System.Windows.Forms.Button
    Friend WithEvents CboSEmployee As System.Windows.Forms.ComboBox
    Friend WithEvents lblProManager As System.Windows.Forms.Label
    Friend WithEvents dtpSToDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpSFromDate As System.Windows.Forms.DateTimePicker
    Friend WithEvents lblSFromDate As System.Windows.Forms.Label
    Friend WithEvents lblSToDate As System.Windows.Forms.Label
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents btnShowSearch As System.Windows.Forms.ToolStripButton
    Friend WithEvents btnSearchClose As System.Windows.Forms.Button
    Friend WithEvents lblTimesheetHistoryrList As System.Windows.Forms.Label
    Friend WithEvents epRMTimeSheetHistory As System.Windows.Forms.ErrorProvider
End Class
