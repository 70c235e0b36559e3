<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMyProfile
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DataGridViewCellStyle1 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle2 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMyProfile))
        Dim UltraTab1 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab2 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab3 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim UltraTab4 As Infragistics.Win.UltraWinTabControl.UltraTab = New Infragistics.Win.UltraWinTabControl.UltraTab
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.utpcGeneral = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lblname = New System.Windows.Forms.Label
        Me.lblDesing = New System.Windows.Forms.Label
        Me.lblC = New System.Windows.Forms.Label
        Me.lblLC = New System.Windows.Forms.Label
        Me.lblLB = New System.Windows.Forms.Label
        Me.lblRM = New System.Windows.Forms.Label
        Me.lblDesignation = New System.Windows.Forms.Label
        Me.lblCC = New System.Windows.Forms.Label
        Me.lblLOC = New System.Windows.Forms.Label
        Me.lblLOB = New System.Windows.Forms.Label
        Me.lblReportingManager = New System.Windows.Forms.Label
        Me.utpcProjectList = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lstProjectList = New System.Windows.Forms.ListBox
        Me.utpcTaskList = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.lstTaskList = New System.Windows.Forms.ListBox
        Me.UltraTabPageControl1 = New Infragistics.Win.UltraWinTabControl.UltraTabPageControl
        Me.grdLeaveSummary = New System.Windows.Forms.DataGridView
        Me.tsMyProfile = New System.Windows.Forms.ToolStrip
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel
        Me.utcMyProfile = New Infragistics.Win.UltraWinTabControl.UltraTabControl
        Me.UltraTabSharedControlsPage1 = New Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblOrgange = New System.Windows.Forms.Label
        Me.lblProDet = New System.Windows.Forms.Label
        Me.lblProj = New System.Windows.Forms.Label
        Me.btnNext = New System.Windows.Forms.Button
        Me.lblPro = New System.Windows.Forms.Label
        Me.btnPrev = New System.Windows.Forms.Button
        Me.lstOwnedProjects = New System.Windows.Forms.ListBox
        Me.lblProjectList = New System.Windows.Forms.Label
        Me.lblProjectManagerOf = New System.Windows.Forms.Label
        Me.utpcGeneral.SuspendLayout()
        Me.utpcProjectList.SuspendLayout()
        Me.utpcTaskList.SuspendLayout()
        Me.UltraTabPageControl1.SuspendLayout()
        CType(Me.grdLeaveSummary, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.tsMyProfile.SuspendLayout()
        CType(Me.utcMyProfile, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.utcMyProfile.SuspendLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        Me.SuspendLayout()
        '
        'utpcGeneral
        '
        Me.utpcGeneral.Controls.Add(Me.lblname)
        Me.utpcGeneral.Controls.Add(Me.lblDesing)
        Me.utpcGeneral.Controls.Add(Me.lblC)
        Me.utpcGeneral.Controls.Add(Me.lblLC)
        Me.utpcGeneral.Controls.Add(Me.lblLB)
        Me.utpcGeneral.Controls.Add(Me.lblRM)
        Me.utpcGeneral.Controls.Add(Me.lblDesignation)
        Me.utpcGeneral.Controls.Add(Me.lblCC)
        Me.utpcGeneral.Controls.Add(Me.lblLOC)
        Me.utpcGeneral.Controls.Add(Me.lblLOB)
        Me.utpcGeneral.Controls.Add(Me.lblReportingManager)
        Me.utpcGeneral.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpcGeneral.Name = "utpcGeneral"
        Me.utpcGeneral.Size = New System.Drawing.Size(619, 372)
        '
        'lblname
        '
        Me.lblname.AutoSize = True
        Me.lblname.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblname.Location = New System.Drawing.Point(42, 51)
        Me.lblname.Name = "lblname"
        Me.lblname.Size = New System.Drawing.Size(0, 16)
        Me.lblname.TabIndex = 10
        '
        'lblDesing
        '
        Me.lblDesing.AutoSize = True
        Me.lblDesing.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesing.Location = New System.Drawing.Point(164, 201)
        Me.lblDesing.Name = "lblDesing"
        Me.lblDesing.Size = New System.Drawing.Size(0, 16)
        Me.lblDesing.TabIndex = 9
        '
        'lblC
        '
        Me.lblC.AutoSize = True
        Me.lblC.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblC.Location = New System.Drawing.Point(164, 171)
        Me.lblC.Name = "lblC"
        Me.lblC.Size = New System.Drawing.Size(0, 16)
        Me.lblC.TabIndex = 8
        '
        'lblLC
        '
        Me.lblLC.AutoSize = True
        Me.lblLC.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLC.Location = New System.Drawing.Point(164, 141)
        Me.lblLC.Name = "lblLC"
        Me.lblLC.Size = New System.Drawing.Size(0, 16)
        Me.lblLC.TabIndex = 7
        '
        'lblLB
        '
        Me.lblLB.AutoSize = True
        Me.lblLB.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLB.Location = New System.Drawing.Point(164, 111)
        Me.lblLB.Name = "lblLB"
        Me.lblLB.Size = New System.Drawing.Size(0, 16)
        Me.lblLB.TabIndex = 6
        '
        'lblRM
        '
        Me.lblRM.AutoSize = True
        Me.lblRM.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRM.Location = New System.Drawing.Point(164, 81)
        Me.lblRM.Name = "lblRM"
        Me.lblRM.Size = New System.Drawing.Size(0, 16)
        Me.lblRM.TabIndex = 5
        '
        'lblDesignation
        '
        Me.lblDesignation.AutoSize = True
        Me.lblDesignation.BackColor = System.Drawing.Color.Transparent
        Me.lblDesignation.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDesignation.Location = New System.Drawing.Point(42, 201)
        Me.lblDesignation.Name = "lblDesignation"
        Me.lblDesignation.Size = New System.Drawing.Size(74, 16)
        Me.lblDesignation.TabIndex = 4
        Me.lblDesignation.Text = "Designation"
        '
        'lblCC
        '
        Me.lblCC.AutoSize = True
        Me.lblCC.BackColor = System.Drawing.Color.Transparent
        Me.lblCC.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblCC.Location = New System.Drawing.Point(42, 171)
        Me.lblCC.Name = "lblCC"
        Me.lblCC.Size = New System.Drawing.Size(24, 16)
        Me.lblCC.TabIndex = 3
        Me.lblCC.Text = "CC"
        '
        'lblLOC
        '
        Me.lblLOC.AutoSize = True
        Me.lblLOC.BackColor = System.Drawing.Color.Transparent
        Me.lblLOC.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLOC.Location = New System.Drawing.Point(42, 141)
        Me.lblLOC.Name = "lblLOC"
        Me.lblLOC.Size = New System.Drawing.Size(31, 16)
        Me.lblLOC.TabIndex = 2
        Me.lblLOC.Text = "LOC"
        '
        'lblLOB
        '
        Me.lblLOB.AutoSize = True
        Me.lblLOB.BackColor = System.Drawing.Color.Transparent
        Me.lblLOB.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblLOB.Location = New System.Drawing.Point(42, 111)
        Me.lblLOB.Name = "lblLOB"
        Me.lblLOB.Size = New System.Drawing.Size(30, 16)
        Me.lblLOB.TabIndex = 1
        Me.lblLOB.Text = "LOB"
        '
        'lblReportingManager
        '
        Me.lblReportingManager.AutoSize = True
        Me.lblReportingManager.BackColor = System.Drawing.Color.Transparent
        Me.lblReportingManager.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblReportingManager.Location = New System.Drawing.Point(42, 81)
        Me.lblReportingManager.Name = "lblReportingManager"
        Me.lblReportingManager.Size = New System.Drawing.Size(117, 16)
        Me.lblReportingManager.TabIndex = 0
        Me.lblReportingManager.Text = "Reporting Manager"
        '
        'utpcProjectList
        '
        Me.utpcProjectList.Controls.Add(Me.lblProjectManagerOf)
        Me.utpcProjectList.Controls.Add(Me.lblProjectList)
        Me.utpcProjectList.Controls.Add(Me.lstOwnedProjects)
        Me.utpcProjectList.Controls.Add(Me.lstProjectList)
        Me.utpcProjectList.Location = New System.Drawing.Point(1, 24)
        Me.utpcProjectList.Name = "utpcProjectList"
        Me.utpcProjectList.Size = New System.Drawing.Size(619, 372)
        '
        'lstProjectList
        '
        Me.lstProjectList.BackColor = System.Drawing.Color.White
        Me.lstProjectList.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstProjectList.FormattingEnabled = True
        Me.lstProjectList.ItemHeight = 16
        Me.lstProjectList.Location = New System.Drawing.Point(42, 51)
        Me.lstProjectList.Name = "lstProjectList"
        Me.lstProjectList.Size = New System.Drawing.Size(234, 292)
        Me.lstProjectList.TabIndex = 0
        '
        'utpcTaskList
        '
        Me.utpcTaskList.Controls.Add(Me.lstTaskList)
        Me.utpcTaskList.Location = New System.Drawing.Point(-10000, -10000)
        Me.utpcTaskList.Name = "utpcTaskList"
        Me.utpcTaskList.Size = New System.Drawing.Size(619, 372)
        '
        'lstTaskList
        '
        Me.lstTaskList.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstTaskList.FormattingEnabled = True
        Me.lstTaskList.ItemHeight = 16
        Me.lstTaskList.Location = New System.Drawing.Point(42, 51)
        Me.lstTaskList.Name = "lstTaskList"
        Me.lstTaskList.Size = New System.Drawing.Size(534, 292)
        Me.lstTaskList.TabIndex = 1
        '
        'UltraTabPageControl1
        '
        Me.UltraTabPageControl1.Controls.Add(Me.grdLeaveSummary)
        Me.UltraTabPageControl1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabPageControl1.Name = "UltraTabPageControl1"
        Me.UltraTabPageControl1.Size = New System.Drawing.Size(619, 372)
        '
        'grdLeaveSummary
        '
        Me.grdLeaveSummary.AllowUserToAddRows = False
        Me.grdLeaveSummary.AllowUserToDeleteRows = False
        Me.grdLeaveSummary.AllowUserToOrderColumns = True
        Me.grdLeaveSummary.AllowUserToResizeRows = False
        Me.grdLeaveSummary.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Me.grdLeaveSummary.BackgroundColor = System.Drawing.Color.White
        Me.grdLeaveSummary.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.grdLeaveSummary.CellBorderStyle = System.Windows.Forms.DataGridViewCellBorderStyle.Raised
        Me.grdLeaveSummary.ColumnHeadersBorderStyle = System.Windows.Forms.DataGridViewHeaderBorderStyle.[Single]
        DataGridViewCellStyle1.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleLeft
        DataGridViewCellStyle1.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle1.Font = New System.Drawing.Font("Tahoma", 9.75!)
        DataGridViewCellStyle1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        DataGridViewCellStyle1.SelectionForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle1.WrapMode = System.Windows.Forms.DataGridViewTriState.[True]
        Me.grdLeaveSummary.ColumnHeadersDefaultCellStyle = DataGridViewCellStyle1
        Me.grdLeaveSummary.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.grdLeaveSummary.EnableHeadersVisualStyles = False
        Me.grdLeaveSummary.GridColor = System.Drawing.Color.FromArgb(CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer), CType(CType(77, Byte), Integer))
        Me.grdLeaveSummary.Location = New System.Drawing.Point(42, 51)
        Me.grdLeaveSummary.MultiSelect = False
        Me.grdLeaveSummary.Name = "grdLeaveSummary"
        Me.grdLeaveSummary.ReadOnly = True
        DataGridViewCellStyle2.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Me.grdLeaveSummary.RowHeadersDefaultCellStyle = DataGridViewCellStyle2
        Me.grdLeaveSummary.RowHeadersVisible = False
        DataGridViewCellStyle3.BackColor = System.Drawing.Color.White
        DataGridViewCellStyle3.Font = New System.Drawing.Font("Tahoma", 9.0!)
        DataGridViewCellStyle3.ForeColor = System.Drawing.Color.Black
        DataGridViewCellStyle3.SelectionBackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        DataGridViewCellStyle3.SelectionForeColor = System.Drawing.Color.Black
        Me.grdLeaveSummary.RowsDefaultCellStyle = DataGridViewCellStyle3
        Me.grdLeaveSummary.RowTemplate.Height = 20
        Me.grdLeaveSummary.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.FullRowSelect
        Me.grdLeaveSummary.Size = New System.Drawing.Size(534, 292)
        Me.grdLeaveSummary.TabIndex = 55
        '
        'tsMyProfile
        '
        Me.tsMyProfile.BackColor = System.Drawing.Color.White
        Me.tsMyProfile.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsMyProfile.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsMyProfile.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsMyProfile.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsMyProfile.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnClose, Me.tsptitle})
        Me.tsMyProfile.Location = New System.Drawing.Point(0, 0)
        Me.tsMyProfile.Name = "tsMyProfile"
        Me.tsMyProfile.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsMyProfile.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsMyProfile.Size = New System.Drawing.Size(671, 35)
        Me.tsMyProfile.TabIndex = 15
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnClose.Size = New System.Drawing.Size(49, 23)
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
        Me.tsptitle.Size = New System.Drawing.Size(85, 23)
        Me.tsptitle.Text = "My Profile"
        '
        'utcMyProfile
        '
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Appearance1.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        Appearance1.BackHatchStyle = CType(1, Infragistics.Win.BackHatchStyle)
        Appearance1.BorderColor = System.Drawing.Color.White
        Appearance1.ForeColor = System.Drawing.Color.White
        Me.utcMyProfile.ActiveTabAppearance = Appearance1
        Appearance2.BackColor = System.Drawing.Color.White
        Appearance2.BorderColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Appearance2.FontData.BoldAsString = "False"
        Appearance2.FontData.SizeInPoints = 10.0!
        Appearance2.ForeColor = System.Drawing.Color.FromArgb(CType(CType(178, Byte), Integer), CType(CType(86, Byte), Integer), CType(CType(13, Byte), Integer))
        Me.utcMyProfile.Appearance = Appearance2
        Appearance7.BackColor = System.Drawing.Color.White
        Me.utcMyProfile.ClientAreaAppearance = Appearance7
        Me.utcMyProfile.Controls.Add(Me.UltraTabSharedControlsPage1)
        Me.utcMyProfile.Controls.Add(Me.utpcGeneral)
        Me.utcMyProfile.Controls.Add(Me.utpcProjectList)
        Me.utcMyProfile.Controls.Add(Me.utpcTaskList)
        Me.utcMyProfile.Controls.Add(Me.UltraTabPageControl1)
        Me.utcMyProfile.Font = New System.Drawing.Font("Tahoma", 9.75!)
        Appearance8.ForeColor = System.Drawing.Color.Black
        Me.utcMyProfile.HotTrackAppearance = Appearance8
        Me.utcMyProfile.Location = New System.Drawing.Point(23, 59)
        Me.utcMyProfile.Name = "utcMyProfile"
        Appearance3.FontData.BoldAsString = "False"
        Appearance3.ForeColor = System.Drawing.Color.Black
        Me.utcMyProfile.SelectedTabAppearance = Appearance3
        Me.utcMyProfile.SharedControlsPage = Me.UltraTabSharedControlsPage1
        Me.utcMyProfile.Size = New System.Drawing.Size(621, 397)
        Me.utcMyProfile.Style = CType(12, Infragistics.Win.UltraWinTabControl.UltraTabControlStyle)
        Appearance12.BackColor = System.Drawing.Color.White
        Me.utcMyProfile.TabHeaderAreaAppearance = Appearance12
        Me.utcMyProfile.TabIndex = 16
        Me.utcMyProfile.TabOrientation = CType(1, Infragistics.Win.UltraWinTabs.TabOrientation)
        Me.utcMyProfile.TabPadding = New System.Drawing.Size(10, 2)
        UltraTab1.FixedWidth = 120
        UltraTab1.TabPage = Me.utpcGeneral
        UltraTab1.Text = "General"
        UltraTab2.FixedWidth = 120
        UltraTab2.TabPage = Me.utpcProjectList
        UltraTab2.Text = "Project List"
        UltraTab3.FixedWidth = 120
        UltraTab3.TabPage = Me.utpcTaskList
        UltraTab3.Text = "Task List"
        UltraTab4.FixedWidth = 120
        UltraTab4.TabPage = Me.UltraTabPageControl1
        UltraTab4.Text = "Leave Details"
        Me.utcMyProfile.Tabs.AddRange(New Infragistics.Win.UltraWinTabControl.UltraTab() {UltraTab1, UltraTab2, UltraTab3, UltraTab4})
        Me.utcMyProfile.UseHotTracking = Infragistics.Win.DefaultableBoolean.[True]
        '
        'UltraTabSharedControlsPage1
        '
        Me.UltraTabSharedControlsPage1.Location = New System.Drawing.Point(-10000, -10000)
        Me.UltraTabSharedControlsPage1.Name = "UltraTabSharedControlsPage1"
        Me.UltraTabSharedControlsPage1.Size = New System.Drawing.Size(619, 372)
        '
        'ugbDetails
        '
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance4
        Me.ugbDetails.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.ugbDetails.Controls.Add(Me.lblOrgange)
        Me.ugbDetails.Controls.Add(Me.lblProDet)
        Me.ugbDetails.Controls.Add(Me.lblProj)
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Controls.Add(Me.lblPro)
        Me.ugbDetails.Controls.Add(Me.btnPrev)
        Me.ugbDetails.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbDetails.HeaderAppearance = Appearance5
        Me.ugbDetails.HeaderBorderStyle = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.ugbDetails.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.ugbDetails.Location = New System.Drawing.Point(0, 424)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(671, 58)
        Me.ugbDetails.TabIndex = 670
        Me.ugbDetails.Visible = False
        '
        'lblOrgange
        '
        Me.lblOrgange.AutoSize = True
        Me.lblOrgange.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrgange.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblOrgange.Location = New System.Drawing.Point(245, 11)
        Me.lblOrgange.Name = "lblOrgange"
        Me.lblOrgange.Size = New System.Drawing.Size(0, 32)
        Me.lblOrgange.TabIndex = 670
        '
        'lblProDet
        '
        Me.lblProDet.AutoSize = True
        Me.lblProDet.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProDet.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblProDet.Location = New System.Drawing.Point(51, 11)
        Me.lblProDet.Name = "lblProDet"
        Me.lblProDet.Size = New System.Drawing.Size(99, 32)
        Me.lblProDet.TabIndex = 667
        Me.lblProDet.Text = "Profile"
        '
        'lblProj
        '
        Me.lblProj.AutoSize = True
        Me.lblProj.Font = New System.Drawing.Font("Verdana", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProj.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.lblProj.Location = New System.Drawing.Point(811, 25)
        Me.lblProj.Name = "lblProj"
        Me.lblProj.Size = New System.Drawing.Size(0, 18)
        Me.lblProj.TabIndex = 663
        '
        'btnNext
        '
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.BackgroundImage = Global.TimeTracker.My.Resources.Resources.green_right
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
        'lblPro
        '
        Me.lblPro.AutoSize = True
        Me.lblPro.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPro.ForeColor = System.Drawing.Color.White
        Me.lblPro.Location = New System.Drawing.Point(4, 11)
        Me.lblPro.Name = "lblPro"
        Me.lblPro.Size = New System.Drawing.Size(54, 32)
        Me.lblPro.TabIndex = 664
        Me.lblPro.Text = "My"
        '
        'btnPrev
        '
        Me.btnPrev.BackColor = System.Drawing.Color.Transparent
        Me.btnPrev.BackgroundImage = Global.TimeTracker.My.Resources.Resources.green_left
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
        'lstOwnedProjects
        '
        Me.lstOwnedProjects.BackColor = System.Drawing.Color.White
        Me.lstOwnedProjects.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lstOwnedProjects.FormattingEnabled = True
        Me.lstOwnedProjects.ItemHeight = 16
        Me.lstOwnedProjects.Location = New System.Drawing.Point(337, 51)
        Me.lstOwnedProjects.Name = "lstOwnedProjects"
        Me.lstOwnedProjects.Size = New System.Drawing.Size(234, 292)
        Me.lstOwnedProjects.TabIndex = 1
        '
        'lblProjectList
        '
        Me.lblProjectList.AutoSize = True
        Me.lblProjectList.BackColor = System.Drawing.Color.Transparent
        Me.lblProjectList.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjectList.Location = New System.Drawing.Point(39, 32)
        Me.lblProjectList.Name = "lblProjectList"
        Me.lblProjectList.Size = New System.Drawing.Size(82, 16)
        Me.lblProjectList.TabIndex = 2
        Me.lblProjectList.Text = "Project List"
        '
        'lblProjectManagerOf
        '
        Me.lblProjectManagerOf.AutoSize = True
        Me.lblProjectManagerOf.BackColor = System.Drawing.Color.Transparent
        Me.lblProjectManagerOf.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblProjectManagerOf.Location = New System.Drawing.Point(334, 32)
        Me.lblProjectManagerOf.Name = "lblProjectManagerOf"
        Me.lblProjectManagerOf.Size = New System.Drawing.Size(133, 16)
        Me.lblProjectManagerOf.TabIndex = 3
        Me.lblProjectManagerOf.Text = "Project Manager of"
        '
        'frmMyProfile
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(671, 482)
        Me.Controls.Add(Me.utcMyProfile)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me.tsMyProfile)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMyProfile"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "My Profile"
        Me.utpcGeneral.ResumeLayout(False)
        Me.utpcGeneral.PerformLayout()
        Me.utpcProjectList.ResumeLayout(False)
        Me.utpcProjectList.PerformLayout()
        Me.utpcTaskList.ResumeLayout(False)
        Me.UltraTabPageControl1.ResumeLayout(False)
        CType(Me.grdLeaveSummary, System.ComponentModel.ISupportInitialize).EndInit()
        Me.tsMyProfile.ResumeLayout(False)
        Me.tsMyProfile.PerformLayout()
        CType(Me.utcMyProfile, System.ComponentModel.ISupportInitialize).EndInit()
        Me.utcMyProfile.ResumeLayout(False)
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsMyProfile As System.Windows.Forms.ToolStrip
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents utcMyProfile As Infragistics.Win.UltraWinTabControl.UltraTabControl
    Friend WithEvents UltraTabSharedControlsPage1 As Infragistics.Win.UltraWinTabControl.UltraTabSharedControlsPage
    Friend WithEvents utpcGeneral As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utpcProjectList As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents utpcTaskList As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents lblCC As System.Windows.Forms.Label
    Friend WithEvents lblLOC As System.Windows.Forms.Label
    Friend WithEvents lblLOB As System.Windows.Forms.Label
    Friend WithEvents lblReportingManager As System.Windows.Forms.Label
    Friend WithEvents lblDesignation As System.Windows.Forms.Label
    Friend WithEvents lstProjectList As System.Windows.Forms.ListBox
    Friend WithEvents lstTaskList As System.Windows.Forms.ListBox
    Friend WithEvents lblRM As System.Windows.Forms.Label
    Friend WithEvents lblDesing As System.Windows.Forms.Label
    Friend WithEvents lblC As System.Windows.Forms.Label
    Friend WithEvents lblLC As System.Windows.Forms.Label
    Friend WithEvents lblLB As System.Windows.Forms.Label
    Friend WithEvents ugbDetails As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblOrgange As System.Windows.Forms.Label
    Friend WithEvents lblProDet As System.Windows.Forms.Label
    Friend WithEvents lblProj As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents lblPro As System.Windows.Forms.Label
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents UltraTabPageControl1 As Infragistics.Win.UltraWinTabControl.UltraTabPageControl
    Friend WithEvents grdLeaveSummary As System.Windows.Forms.DataGridView
    Friend WithEvents lblname As System.Windows.Forms.Label
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents lblProjectManagerOf As System.Windows.Forms.Label
    Friend WithEvents lblProjectList As System.Windows.Forms.Label
    Friend WithEvents lstOwnedProjects As System.Windows.Forms.ListBox
End Class
