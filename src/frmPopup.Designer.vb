<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPopup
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPopup))
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance26 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance27 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance29 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance30 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance31 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance32 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Me.tsRjSub = New System.Windows.Forms.ToolStrip
        Me.btnNew = New System.Windows.Forms.ToolStripButton
        Me.tssNew = New System.Windows.Forms.ToolStripSeparator
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.tssSave = New System.Windows.Forms.ToolStripSeparator
        Me.btnDelete = New System.Windows.Forms.ToolStripButton
        Me.tssDelete = New System.Windows.Forms.ToolStripSeparator
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel
        Me.tsmioptions = New System.Windows.Forms.ToolStripDropDownButton
        Me.tsmifilter = New System.Windows.Forms.ToolStripMenuItem
        Me.tsmigroup = New System.Windows.Forms.ToolStripMenuItem
        Me.grdReportsMy = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.grdReportRM = New Infragistics.Win.UltraWinGrid.UltraGrid
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox
        Me.lblTask = New System.Windows.Forms.Label
        Me.lblOrgange = New System.Windows.Forms.Label
        Me.lblPending = New System.Windows.Forms.Label
        Me.ugbRM = New Infragistics.Win.Misc.UltraGroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.lblRM = New System.Windows.Forms.Label
        Me.tsRjSub.SuspendLayout()
        CType(Me.grdReportsMy, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.grdReportRM, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        CType(Me.ugbRM, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbRM.SuspendLayout()
        Me.SuspendLayout()
        '
        'tsRjSub
        '
        Me.tsRjSub.BackColor = System.Drawing.Color.White
        Me.tsRjSub.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.tsRjSub.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsRjSub.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsRjSub.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsRjSub.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.tssNew, Me.btnSave, Me.tssSave, Me.btnDelete, Me.tssDelete, Me.btnClose, Me.tsptitle, Me.tsmioptions})
        Me.tsRjSub.Location = New System.Drawing.Point(0, 0)
        Me.tsRjSub.Name = "tsRjSub"
        Me.tsRjSub.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsRjSub.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsRjSub.Size = New System.Drawing.Size(889, 54)
        Me.tsRjSub.TabIndex = 17
        '
        'btnNew
        '
        Me.btnNew.Image = Global.TimeTracker.My.Resources.Resources._New
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(36, 41)
        Me.btnNew.Text = "New"
        Me.btnNew.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnNew.Visible = False
        '
        'tssNew
        '
        Me.tssNew.Name = "tssNew"
        Me.tssNew.Size = New System.Drawing.Size(6, 44)
        Me.tssNew.Visible = False
        '
        'btnSave
        '
        Me.btnSave.Image = Global.TimeTracker.My.Resources.Resources.Save
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(37, 41)
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSave.Visible = False
        '
        'tssSave
        '
        Me.tssSave.Name = "tssSave"
        Me.tssSave.Size = New System.Drawing.Size(6, 44)
        Me.tssSave.Visible = False
        '
        'btnDelete
        '
        Me.btnDelete.Image = Global.TimeTracker.My.Resources.Resources.Delete
        Me.btnDelete.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnDelete.Name = "btnDelete"
        Me.btnDelete.Size = New System.Drawing.Size(47, 41)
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
        Me.tsptitle.Size = New System.Drawing.Size(135, 42)
        Me.tsptitle.Text = "My Pending Task"
        '
        'tsmioptions
        '
        Me.tsmioptions.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsmifilter, Me.tsmigroup})
        Me.tsmioptions.Image = Global.TimeTracker.My.Resources.Resources.SmartReport2022
        Me.tsmioptions.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsmioptions.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.tsmioptions.Name = "tsmioptions"
        Me.tsmioptions.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsmioptions.Size = New System.Drawing.Size(82, 40)
        Me.tsmioptions.Text = "Options"
        Me.tsmioptions.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsmioptions.ToolTipText = "Smart Report (Ctrl S)"
        '
        'tsmifilter
        '
        Me.tsmifilter.BackColor = System.Drawing.Color.White
        Me.tsmifilter.Name = "tsmifilter"
        Me.tsmifilter.Size = New System.Drawing.Size(107, 22)
        Me.tsmifilter.Text = "Filter"
        '
        'tsmigroup
        '
        Me.tsmigroup.BackColor = System.Drawing.Color.White
        Me.tsmigroup.Name = "tsmigroup"
        Me.tsmigroup.Size = New System.Drawing.Size(107, 22)
        Me.tsmigroup.Text = "Group"
        '
        'grdReportsMy
        '
        Me.grdReportsMy.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.BorderColor = System.Drawing.Color.Gainsboro
        Me.grdReportsMy.DisplayLayout.Appearance = Appearance1
        Me.grdReportsMy.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance3.ForeColor = System.Drawing.Color.White
        Me.grdReportsMy.DisplayLayout.CaptionAppearance = Appearance3
        Me.grdReportsMy.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance4.BorderColor = System.Drawing.SystemColors.Window
        Me.grdReportsMy.DisplayLayout.GroupByBox.Appearance = Appearance4
        Appearance5.ForeColor = System.Drawing.Color.Black
        Me.grdReportsMy.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance5
        Me.grdReportsMy.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance23.BackColor = System.Drawing.Color.White
        Appearance23.BackColor2 = System.Drawing.Color.Gray
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Appearance23.ForeColor = System.Drawing.Color.DimGray
        Me.grdReportsMy.DisplayLayout.GroupByBox.PromptAppearance = Appearance23
        Me.grdReportsMy.DisplayLayout.MaxColScrollRegions = 1
        Me.grdReportsMy.DisplayLayout.MaxRowScrollRegions = 1
        Appearance24.BackColor = System.Drawing.SystemColors.Window
        Appearance24.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grdReportsMy.DisplayLayout.Override.ActiveCellAppearance = Appearance24
        Appearance6.BackColor = System.Drawing.Color.LightGray
        Appearance6.ForeColor = System.Drawing.Color.Black
        Me.grdReportsMy.DisplayLayout.Override.ActiveRowAppearance = Appearance6
        Me.grdReportsMy.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.grdReportsMy.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdReportsMy.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdReportsMy.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[False]
        Me.grdReportsMy.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdReportsMy.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grdReportsMy.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance25.BackColor = System.Drawing.SystemColors.Window
        Me.grdReportsMy.DisplayLayout.Override.CardAreaAppearance = Appearance25
        Appearance7.BorderColor = System.Drawing.Color.Silver
        Appearance7.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grdReportsMy.DisplayLayout.Override.CellAppearance = Appearance7
        Me.grdReportsMy.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grdReportsMy.DisplayLayout.Override.CellPadding = 0
        Me.grdReportsMy.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance8.BackColor = System.Drawing.Color.White
        Appearance8.BackColor2 = System.Drawing.Color.Gray
        Appearance8.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Appearance8.BorderColor = System.Drawing.SystemColors.Window
        Me.grdReportsMy.DisplayLayout.Override.GroupByRowAppearance = Appearance8
        Appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(117, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(117, Byte), Integer))
        Appearance9.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance9.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance9.FontData.SizeInPoints = 9.0!
        Appearance9.ForeColor = System.Drawing.Color.White
        Appearance9.TextHAlignAsString = "Left"
        Me.grdReportsMy.DisplayLayout.Override.HeaderAppearance = Appearance9
        Me.grdReportsMy.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grdReportsMy.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance10.BackColor = System.Drawing.Color.White
        Appearance10.BorderColor = System.Drawing.Color.Silver
        Me.grdReportsMy.DisplayLayout.Override.RowAppearance = Appearance10
        Appearance11.BackColor = System.Drawing.Color.Silver
        Appearance11.BackColor2 = System.Drawing.Color.White
        Appearance11.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grdReportsMy.DisplayLayout.Override.RowSelectorAppearance = Appearance11
        Me.grdReportsMy.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance26.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grdReportsMy.DisplayLayout.Override.TemplateAddRowAppearance = Appearance26
        Me.grdReportsMy.DisplayLayout.ScrollBounds = Infragistics.Win.UltraWinGrid.ScrollBounds.ScrollToFill
        Me.grdReportsMy.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdReportsMy.Font = New System.Drawing.Font("Tahoma", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.grdReportsMy.Location = New System.Drawing.Point(26, 69)
        Me.grdReportsMy.Name = "grdReportsMy"
        Me.grdReportsMy.Size = New System.Drawing.Size(836, 407)
        Me.grdReportsMy.TabIndex = 26
        '
        'grdReportRM
        '
        Appearance13.BackColor = System.Drawing.Color.White
        Appearance13.BackColor2 = System.Drawing.Color.White
        Appearance13.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance13.BorderColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Me.grdReportRM.DisplayLayout.Appearance = Appearance13
        Me.grdReportRM.DisplayLayout.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance14.ForeColor = System.Drawing.Color.White
        Me.grdReportRM.DisplayLayout.CaptionAppearance = Appearance14
        Me.grdReportRM.DisplayLayout.CaptionVisible = Infragistics.Win.DefaultableBoolean.[False]
        Appearance15.BackColor = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance15.BorderColor = System.Drawing.SystemColors.Window
        Me.grdReportRM.DisplayLayout.GroupByBox.Appearance = Appearance15
        Appearance16.ForeColor = System.Drawing.Color.Black
        Me.grdReportRM.DisplayLayout.GroupByBox.BandLabelAppearance = Appearance16
        Me.grdReportRM.DisplayLayout.GroupByBox.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Appearance17.BackColor = System.Drawing.Color.White
        Appearance17.BackColor2 = System.Drawing.Color.Gray
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Appearance17.ForeColor = System.Drawing.Color.DimGray
        Me.grdReportRM.DisplayLayout.GroupByBox.PromptAppearance = Appearance17
        Me.grdReportRM.DisplayLayout.MaxColScrollRegions = 1
        Me.grdReportRM.DisplayLayout.MaxRowScrollRegions = 1
        Appearance18.BackColor = System.Drawing.SystemColors.Window
        Appearance18.ForeColor = System.Drawing.SystemColors.ControlText
        Me.grdReportRM.DisplayLayout.Override.ActiveCellAppearance = Appearance18
        Appearance19.BackColor = System.Drawing.Color.LightGray
        Appearance19.ForeColor = System.Drawing.Color.Black
        Me.grdReportRM.DisplayLayout.Override.ActiveRowAppearance = Appearance19
        Me.grdReportRM.DisplayLayout.Override.AllowAddNew = Infragistics.Win.UltraWinGrid.AllowAddNew.No
        Me.grdReportRM.DisplayLayout.Override.AllowDelete = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdReportRM.DisplayLayout.Override.AllowRowSummaries = Infragistics.Win.UltraWinGrid.AllowRowSummaries.[True]
        Me.grdReportRM.DisplayLayout.Override.AllowUpdate = Infragistics.Win.DefaultableBoolean.[False]
        Me.grdReportRM.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Dotted
        Me.grdReportRM.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Dotted
        Appearance20.BackColor = System.Drawing.SystemColors.Window
        Me.grdReportRM.DisplayLayout.Override.CardAreaAppearance = Appearance20
        Appearance21.BorderColor = System.Drawing.Color.Silver
        Appearance21.TextTrimming = Infragistics.Win.TextTrimming.EllipsisCharacter
        Me.grdReportRM.DisplayLayout.Override.CellAppearance = Appearance21
        Me.grdReportRM.DisplayLayout.Override.CellClickAction = Infragistics.Win.UltraWinGrid.CellClickAction.EditAndSelectText
        Me.grdReportRM.DisplayLayout.Override.CellPadding = 0
        Me.grdReportRM.DisplayLayout.Override.FilterUIType = Infragistics.Win.UltraWinGrid.FilterUIType.FilterRow
        Appearance22.BackColor = System.Drawing.Color.White
        Appearance22.BackColor2 = System.Drawing.Color.Gray
        Appearance22.BackGradientAlignment = Infragistics.Win.GradientAlignment.Element
        Appearance22.BackGradientStyle = Infragistics.Win.GradientStyle.GlassTop37Bright
        Appearance22.BorderColor = System.Drawing.SystemColors.Window
        Me.grdReportRM.DisplayLayout.Override.GroupByRowAppearance = Appearance22
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(117, Byte), Integer), CType(CType(117, Byte), Integer), CType(CType(117, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.FontData.SizeInPoints = 9.0!
        Appearance2.ForeColor = System.Drawing.Color.White
        Appearance2.TextHAlignAsString = "Left"
        Me.grdReportRM.DisplayLayout.Override.HeaderAppearance = Appearance2
        Me.grdReportRM.DisplayLayout.Override.HeaderClickAction = Infragistics.Win.UltraWinGrid.HeaderClickAction.SortMulti
        Me.grdReportRM.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsXPCommand
        Appearance12.BackColor = System.Drawing.Color.White
        Appearance12.BorderColor = System.Drawing.Color.Silver
        Me.grdReportRM.DisplayLayout.Override.RowAppearance = Appearance12
        Appearance27.BackColor = System.Drawing.Color.Silver
        Appearance27.BackColor2 = System.Drawing.Color.White
        Appearance27.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Me.grdReportRM.DisplayLayout.Override.RowSelectorAppearance = Appearance27
        Me.grdReportRM.DisplayLayout.Override.RowSelectors = Infragistics.Win.DefaultableBoolean.[False]
        Appearance28.BackColor = System.Drawing.SystemColors.ControlLight
        Me.grdReportRM.DisplayLayout.Override.TemplateAddRowAppearance = Appearance28
        Me.grdReportRM.DisplayLayout.ScrollStyle = Infragistics.Win.UltraWinGrid.ScrollStyle.Immediate
        Me.grdReportRM.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
        Me.grdReportRM.Location = New System.Drawing.Point(0, 402)
        Me.grdReportRM.Name = "grdReportRM"
        Me.grdReportRM.Size = New System.Drawing.Size(546, 262)
        Me.grdReportRM.TabIndex = 27
        Me.grdReportRM.Text = "UltraGrid1"
        Me.grdReportRM.Visible = False
        '
        'ugbDetails
        '
        Appearance29.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance29
        Me.ugbDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Me.ugbDetails.Controls.Add(Me.lblTask)
        Me.ugbDetails.Controls.Add(Me.lblOrgange)
        Me.ugbDetails.Controls.Add(Me.lblPending)
        Me.ugbDetails.Dock = System.Windows.Forms.DockStyle.Bottom
        Appearance30.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbDetails.HeaderAppearance = Appearance30
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.RotatedTab
        Me.ugbDetails.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.BottomRight
        Me.ugbDetails.Location = New System.Drawing.Point(0, 440)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(889, 58)
        Me.ugbDetails.TabIndex = 665
        Me.ugbDetails.Visible = False
        '
        'lblTask
        '
        Me.lblTask.AutoSize = True
        Me.lblTask.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblTask.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblTask.Location = New System.Drawing.Point(120, 11)
        Me.lblTask.Name = "lblTask"
        Me.lblTask.Size = New System.Drawing.Size(89, 32)
        Me.lblTask.TabIndex = 670
        Me.lblTask.Text = "Tasks"
        '
        'lblOrgange
        '
        Me.lblOrgange.AutoSize = True
        Me.lblOrgange.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblOrgange.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.lblOrgange.Location = New System.Drawing.Point(150, 11)
        Me.lblOrgange.Name = "lblOrgange"
        Me.lblOrgange.Size = New System.Drawing.Size(0, 32)
        Me.lblOrgange.TabIndex = 669
        '
        'lblPending
        '
        Me.lblPending.AutoSize = True
        Me.lblPending.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPending.ForeColor = System.Drawing.Color.White
        Me.lblPending.Location = New System.Drawing.Point(3, 11)
        Me.lblPending.Name = "lblPending"
        Me.lblPending.Size = New System.Drawing.Size(121, 32)
        Me.lblPending.TabIndex = 664
        Me.lblPending.Text = "Pending"
        '
        'ugbRM
        '
        Appearance31.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ugbRM.Appearance = Appearance31
        Me.ugbRM.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Etched
        Me.ugbRM.Controls.Add(Me.Label1)
        Me.ugbRM.Controls.Add(Me.lblRM)
        Appearance32.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbRM.HeaderAppearance = Appearance32
        Me.ugbRM.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.RotatedTab
        Me.ugbRM.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.BottomRight
        Me.ugbRM.Location = New System.Drawing.Point(0, 380)
        Me.ugbRM.Name = "ugbRM"
        Me.ugbRM.Size = New System.Drawing.Size(1028, 58)
        Me.ugbRM.TabIndex = 666
        Me.ugbRM.Visible = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label1.Location = New System.Drawing.Point(150, 11)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(0, 32)
        Me.Label1.TabIndex = 669
        '
        'lblRM
        '
        Me.lblRM.AutoSize = True
        Me.lblRM.Font = New System.Drawing.Font("Verdana", 20.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRM.ForeColor = System.Drawing.Color.White
        Me.lblRM.Location = New System.Drawing.Point(3, 11)
        Me.lblRM.Name = "lblRM"
        Me.lblRM.Size = New System.Drawing.Size(146, 32)
        Me.lblRM.TabIndex = 664
        Me.lblRM.Text = "Reporting"
        '
        'frmPopup
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(889, 498)
        Me.Controls.Add(Me.grdReportsMy)
        Me.Controls.Add(Me.ugbRM)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me.grdReportRM)
        Me.Controls.Add(Me.tsRjSub)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPopup"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Pending Tasks"
        Me.TopMost = True
        Me.tsRjSub.ResumeLayout(False)
        Me.tsRjSub.PerformLayout()
        CType(Me.grdReportsMy, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.grdReportRM, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        CType(Me.ugbRM, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbRM.ResumeLayout(False)
        Me.ugbRM.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsRjSub As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssNew As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssSave As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnDelete As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssDelete As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents grdReportsMy As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents grdReportRM As Infragistics.Win.UltraWinGrid.UltraGrid
    Friend WithEvents ugbDetails As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents lblOrgange As System.Windows.Forms.Label
    Friend WithEvents lblPending As System.Windows.Forms.Label
    Friend WithEvents ugbRM As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents lblRM As System.Windows.Forms.Label
    Friend WithEvents lblTask As System.Windows.Forms.Label
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
    Friend WithEvents tsmioptions As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents tsmifilter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents tsmigroup As System.Windows.Forms.ToolStripMenuItem

End Class
