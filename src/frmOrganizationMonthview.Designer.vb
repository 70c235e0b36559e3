<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmOrganizationMonthview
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
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance10 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DayOfWeekLook1 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Sunday)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DayOfWeekLook2 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Monday)
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DayOfWeekLook3 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Tuesday)
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DayOfWeekLook4 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Wednesday)
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DayOfWeekLook5 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Thursday)
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DayOfWeekLook6 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Friday)
        Dim Appearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DayOfWeekLook7 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Saturday)
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmOrganizationMonthview))
        Me.tvOrgMonthview = New System.Windows.Forms.TreeView
        Me.tsOrgMonthView = New System.Windows.Forms.ToolStrip
        Me.btnNew = New System.Windows.Forms.ToolStripButton
        Me.tssNew = New System.Windows.Forms.ToolStripSeparator
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.tssSave = New System.Windows.Forms.ToolStripSeparator
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel
        Me.udmOrgMonthview = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._frmOrganizationMonthviewUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmOrganizationMonthviewUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmOrganizationMonthviewUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmOrganizationMonthviewUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmOrganizationMonthviewAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.UltraCalendarLook2 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.UmvsMonthview = New Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle
        Me.uciMonthView = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnPrev = New System.Windows.Forms.Button
        Me.lblMonth = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.tsOrgMonthView.SuspendLayout()
        CType(Me.udmOrgMonthview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UmvsMonthview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tvOrgMonthview
        '
        Me.tvOrgMonthview.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tvOrgMonthview.BackColor = System.Drawing.Color.White
        Me.tvOrgMonthview.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvOrgMonthview.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.tvOrgMonthview.ForeColor = System.Drawing.Color.Black
        Me.tvOrgMonthview.HideSelection = False
        Me.tvOrgMonthview.LineColor = System.Drawing.Color.Gainsboro
        Me.tvOrgMonthview.Location = New System.Drawing.Point(1, 115)
        Me.tvOrgMonthview.Name = "tvOrgMonthview"
        Me.tvOrgMonthview.Size = New System.Drawing.Size(284, 629)
        Me.tvOrgMonthview.TabIndex = 23
        '
        'tsOrgMonthView
        '
        Me.tsOrgMonthView.BackColor = System.Drawing.Color.White
        Me.tsOrgMonthView.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsOrgMonthView.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsOrgMonthView.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsOrgMonthView.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsOrgMonthView.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.tssNew, Me.btnSave, Me.tssSave, Me.btnClose, Me.tsptitle})
        Me.tsOrgMonthView.Location = New System.Drawing.Point(0, 0)
        Me.tsOrgMonthView.Name = "tsOrgMonthView"
        Me.tsOrgMonthView.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsOrgMonthView.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsOrgMonthView.Size = New System.Drawing.Size(1028, 37)
        Me.tsOrgMonthView.TabIndex = 17
        '
        'btnNew
        '
        Me.btnNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNew.Image = Global.TimeTracker.My.Resources.Resources.New2022
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnNew.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnNew.Size = New System.Drawing.Size(46, 26)
        Me.btnNew.Text = "New"
        Me.btnNew.Visible = False
        '
        'tssNew
        '
        Me.tssNew.Name = "tssNew"
        Me.tssNew.Size = New System.Drawing.Size(6, 30)
        Me.tssNew.Visible = False
        '
        'btnSave
        '
        Me.btnSave.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnSave.Image = Global.TimeTracker.My.Resources.Resources.Save2022
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnSave.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.btnSave.Size = New System.Drawing.Size(46, 26)
        Me.btnSave.Text = "Save"
        Me.btnSave.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.btnSave.Visible = False
        '
        'tssSave
        '
        Me.tssSave.Name = "tssSave"
        Me.tssSave.Size = New System.Drawing.Size(6, 27)
        Me.tssSave.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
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
        Me.tsptitle.Size = New System.Drawing.Size(193, 25)
        Me.tsptitle.Text = "Organization Monthview"
        '
        'udmOrgMonthview
        '
        Me.udmOrgMonthview.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.UltraFast
        Me.udmOrgMonthview.AutoHideDelay = 100
        Me.udmOrgMonthview.BorderStyleSplitterBars = Infragistics.Win.UIElementBorderStyle.None
        Me.udmOrgMonthview.CaptionButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003
        Me.udmOrgMonthview.CaptionStyle = Infragistics.Win.UltraWinDock.CaptionStyle.ToolTip
        Me.udmOrgMonthview.HostControl = Me
        Me.udmOrgMonthview.ShowCloseButton = False
        Me.udmOrgMonthview.ShowDisabledButtons = False
        Me.udmOrgMonthview.ShowMenuButton = Infragistics.Win.DefaultableBoolean.False
        Me.udmOrgMonthview.ShowPinButton = False
        Appearance28.BackColor = System.Drawing.Color.LightGray
        Me.udmOrgMonthview.SplitterBarAppearance = Appearance28
        Me.udmOrgMonthview.SplitterBarWidth = 2
        Appearance5.BackColor = System.Drawing.Color.Silver
        Me.udmOrgMonthview.UnpinnedTabAreaAppearance = Appearance5
        Me.udmOrgMonthview.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.VisualStudio2005
        '
        '_frmOrganizationMonthviewUnpinnedTabAreaLeft
        '
        Me._frmOrganizationMonthviewUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._frmOrganizationMonthviewUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmOrganizationMonthviewUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 40)
        Me._frmOrganizationMonthviewUnpinnedTabAreaLeft.Name = "_frmOrganizationMonthviewUnpinnedTabAreaLeft"
        Me._frmOrganizationMonthviewUnpinnedTabAreaLeft.Owner = Me.udmOrgMonthview
        Me._frmOrganizationMonthviewUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 706)
        Me._frmOrganizationMonthviewUnpinnedTabAreaLeft.TabIndex = 18
        '
        '_frmOrganizationMonthviewUnpinnedTabAreaRight
        '
        Me._frmOrganizationMonthviewUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._frmOrganizationMonthviewUnpinnedTabAreaRight.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmOrganizationMonthviewUnpinnedTabAreaRight.Location = New System.Drawing.Point(1028, 40)
        Me._frmOrganizationMonthviewUnpinnedTabAreaRight.Name = "_frmOrganizationMonthviewUnpinnedTabAreaRight"
        Me._frmOrganizationMonthviewUnpinnedTabAreaRight.Owner = Me.udmOrgMonthview
        Me._frmOrganizationMonthviewUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 706)
        Me._frmOrganizationMonthviewUnpinnedTabAreaRight.TabIndex = 19
        '
        '_frmOrganizationMonthviewUnpinnedTabAreaTop
        '
        Me._frmOrganizationMonthviewUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._frmOrganizationMonthviewUnpinnedTabAreaTop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmOrganizationMonthviewUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 40)
        Me._frmOrganizationMonthviewUnpinnedTabAreaTop.Name = "_frmOrganizationMonthviewUnpinnedTabAreaTop"
        Me._frmOrganizationMonthviewUnpinnedTabAreaTop.Owner = Me.udmOrgMonthview
        Me._frmOrganizationMonthviewUnpinnedTabAreaTop.Size = New System.Drawing.Size(1028, 0)
        Me._frmOrganizationMonthviewUnpinnedTabAreaTop.TabIndex = 20
        '
        '_frmOrganizationMonthviewUnpinnedTabAreaBottom
        '
        Me._frmOrganizationMonthviewUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._frmOrganizationMonthviewUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmOrganizationMonthviewUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 746)
        Me._frmOrganizationMonthviewUnpinnedTabAreaBottom.Name = "_frmOrganizationMonthviewUnpinnedTabAreaBottom"
        Me._frmOrganizationMonthviewUnpinnedTabAreaBottom.Owner = Me.udmOrgMonthview
        Me._frmOrganizationMonthviewUnpinnedTabAreaBottom.Size = New System.Drawing.Size(1028, 0)
        Me._frmOrganizationMonthviewUnpinnedTabAreaBottom.TabIndex = 21
        '
        '_frmOrganizationMonthviewAutoHideControl
        '
        Me._frmOrganizationMonthviewAutoHideControl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmOrganizationMonthviewAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._frmOrganizationMonthviewAutoHideControl.Name = "_frmOrganizationMonthviewAutoHideControl"
        Me._frmOrganizationMonthviewAutoHideControl.Owner = Me.udmOrgMonthview
        Me._frmOrganizationMonthviewAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._frmOrganizationMonthviewAutoHideControl.TabIndex = 22
        '
        'UltraCalendarLook2
        '
        Appearance9.BackColor = System.Drawing.Color.White
        Appearance9.ForeColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.UltraCalendarLook2.AlternateMonthDayAppearance = Appearance9
        Appearance10.FontData.BoldAsString = "False"
        Appearance10.FontData.SizeInPoints = 12.0!
        Me.UltraCalendarLook2.AppointmentAppearance = Appearance10
        Appearance19.BorderColor = System.Drawing.Color.Gainsboro
        Me.UltraCalendarLook2.DayAppearance = Appearance19
        Appearance12.FontData.SizeInPoints = 11.0!
        Me.UltraCalendarLook2.DayOfWeekHeaderAppearance = Appearance12
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.ForeColor = System.Drawing.Color.White
        DayOfWeekLook1.HeaderAppearance = Appearance2
        Appearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Appearance3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance3.FontData.BoldAsString = "True"
        Appearance3.ForeColor = System.Drawing.Color.White
        DayOfWeekLook2.HeaderAppearance = Appearance3
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.ForeColor = System.Drawing.Color.White
        DayOfWeekLook3.HeaderAppearance = Appearance4
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.ForeColor = System.Drawing.Color.White
        DayOfWeekLook4.HeaderAppearance = Appearance6
        Appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Appearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance7.FontData.BoldAsString = "True"
        Appearance7.ForeColor = System.Drawing.Color.White
        DayOfWeekLook5.HeaderAppearance = Appearance7
        Appearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Appearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance8.FontData.BoldAsString = "True"
        Appearance8.ForeColor = System.Drawing.Color.White
        DayOfWeekLook6.HeaderAppearance = Appearance8
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Appearance18.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.ForeColor = System.Drawing.Color.White
        DayOfWeekLook7.HeaderAppearance = Appearance18
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook1)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook2)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook3)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook4)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook5)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook6)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook7)
        Appearance20.BackColor = System.Drawing.Color.White
        Appearance20.FontData.SizeInPoints = 14.0!
        Appearance20.ForeColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.UltraCalendarLook2.MonthDayAppearance = Appearance20
        Appearance11.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Appearance11.ForeColor = System.Drawing.Color.Black
        Me.UltraCalendarLook2.SelectedDayAppearance = Appearance11
        Appearance13.BackColor = System.Drawing.Color.White
        Me.UltraCalendarLook2.TodayAppearance = Appearance13
        Appearance1.BackColor = System.Drawing.Color.White
        Appearance1.BackColor2 = System.Drawing.Color.White
        Appearance1.BorderColor = System.Drawing.Color.Orange
        Me.UltraCalendarLook2.TodayHeaderAppearance = Appearance1
        '
        'UmvsMonthview
        '
        Me.UmvsMonthview.ActivityDisplayStyle = Infragistics.Win.UltraWinSchedule.ActivityDisplayStyleEnum.DurationBars
        Me.UmvsMonthview.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance17.BackColor = System.Drawing.Color.White
        Me.UmvsMonthview.Appearance = Appearance17
        Me.UmvsMonthview.AppointmentEndTimeVisible = True
        Me.UmvsMonthview.AutoAppointmentDialog = False
        Me.UmvsMonthview.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UmvsMonthview.BorderStyleDay = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.UmvsMonthview.CalendarInfo = Me.uciMonthView
        Me.UmvsMonthview.CalendarLook = Me.UltraCalendarLook2
        Me.UmvsMonthview.DayDisplayStyle = Infragistics.Win.UltraWinSchedule.DayDisplayStyleEnum.Vertical
        Me.UmvsMonthview.DayOfWeekHeaderDisplayStyle = Infragistics.Win.UltraWinSchedule.DayDisplayStyleEnum.Hidden
        Me.UmvsMonthview.Location = New System.Drawing.Point(297, 115)
        Me.UmvsMonthview.Name = "UmvsMonthview"
        Me.UmvsMonthview.ScrollbarVisible = False
        Me.UmvsMonthview.ShowClickToAddIndicator = Infragistics.Win.DefaultableBoolean.False
        Me.UmvsMonthview.Size = New System.Drawing.Size(719, 617)
        Me.UmvsMonthview.TabIndex = 641
        Me.UmvsMonthview.TimeDisplayStyle = Infragistics.Win.UltraWinSchedule.TimeDisplayStyleEnum.Always
        Me.UmvsMonthview.WeekendDisplayStyle = Infragistics.Win.UltraWinSchedule.WeekendDisplayStyleEnum.Compressed
        Me.UmvsMonthview.YearDisplayStyle = Infragistics.Win.UltraWinSchedule.YearDisplayStyleEnum.ShortText
        '
        'ugbDetails
        '
        Me.ugbDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance14
        Me.ugbDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Controls.Add(Me.btnPrev)
        Me.ugbDetails.Controls.Add(Me.lblMonth)
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbDetails.HeaderAppearance = Appearance16
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.ugbDetails.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.RightTop
        Me.ugbDetails.Location = New System.Drawing.Point(0, 46)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(1028, 58)
        Me.ugbDetails.TabIndex = 664
        '
        'btnNext
        '
        Me.btnNext.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.BackgroundImage = Global.TimeTracker.My.Resources.Resources.Right2022w16
        Me.btnNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNext.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnNext.FlatAppearance.BorderSize = 0
        Me.btnNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.ForeColor = System.Drawing.Color.Black
        Me.btnNext.Location = New System.Drawing.Point(582, 19)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(16, 16)
        Me.btnNext.TabIndex = 643
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnPrev
        '
        Me.btnPrev.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPrev.BackColor = System.Drawing.Color.Transparent
        Me.btnPrev.BackgroundImage = Global.TimeTracker.My.Resources.Resources.left2022w16
        Me.btnPrev.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPrev.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnPrev.FlatAppearance.BorderSize = 0
        Me.btnPrev.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnPrev.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnPrev.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrev.ForeColor = System.Drawing.Color.Black
        Me.btnPrev.Location = New System.Drawing.Point(421, 19)
        Me.btnPrev.Name = "btnPrev"
        Me.btnPrev.Size = New System.Drawing.Size(16, 16)
        Me.btnPrev.TabIndex = 642
        Me.btnPrev.UseVisualStyleBackColor = False
        '
        'lblMonth
        '
        Me.lblMonth.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.lblMonth.AutoSize = True
        Me.lblMonth.BackColor = System.Drawing.Color.Transparent
        Me.lblMonth.Font = New System.Drawing.Font("Verdana", 13.0!, System.Drawing.FontStyle.Bold)
        Me.lblMonth.ForeColor = System.Drawing.Color.White
        Me.lblMonth.Location = New System.Drawing.Point(456, 16)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(107, 22)
        Me.lblMonth.TabIndex = 640
        Me.lblMonth.Text = "JAN 2022"
        Me.lblMonth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Label16.ForeColor = System.Drawing.Color.Maroon
        Me.Label16.Location = New System.Drawing.Point(375, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(143, 13)
        Me.Label16.TabIndex = 664
        Me.Label16.Text = "Organization Monthview"
        Me.Label16.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(261, 7)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(83, 17)
        Me.Label15.TabIndex = 663
        Me.Label15.Text = "View (Org)"
        Me.Label15.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.PictureBox2.Location = New System.Drawing.Point(405, 734)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(612, 4)
        Me.PictureBox2.TabIndex = 666
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox1.Location = New System.Drawing.Point(296, 734)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(109, 4)
        Me.PictureBox1.TabIndex = 665
        Me.PictureBox1.TabStop = False
        '
        'frmOrganizationMonthview
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me._frmOrganizationMonthviewAutoHideControl)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.tvOrgMonthview)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me.UmvsMonthview)
        Me.Controls.Add(Me._frmOrganizationMonthviewUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._frmOrganizationMonthviewUnpinnedTabAreaTop)
        Me.Controls.Add(Me._frmOrganizationMonthviewUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._frmOrganizationMonthviewUnpinnedTabAreaRight)
        Me.Controls.Add(Me.tsOrgMonthView)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmOrganizationMonthview"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Organization Monthview"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tsOrgMonthView.ResumeLayout(False)
        Me.tsOrgMonthView.PerformLayout()
        CType(Me.udmOrgMonthview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UmvsMonthview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsOrgMonthView As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssNew As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssSave As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents udmOrgMonthview As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _frmOrganizationMonthviewAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents _frmOrganizationMonthviewUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmOrganizationMonthviewUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmOrganizationMonthviewUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmOrganizationMonthviewUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents tvOrgMonthview As System.Windows.Forms.TreeView
    Friend WithEvents UltraCalendarLook2 As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents uciMonthView As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UmvsMonthview As Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle
    Friend WithEvents ugbDetails As Infragistics.Win.Misc.UltraGroupBox
    Friend WithEvents Label16 As System.Windows.Forms.Label
    Friend WithEvents btnNext As System.Windows.Forms.Button
    Friend WithEvents Label15 As System.Windows.Forms.Label
    Friend WithEvents btnPrev As System.Windows.Forms.Button
    Friend WithEvents lblMonth As System.Windows.Forms.Label
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents tsptitle As System.Windows.Forms.ToolStripLabel
End Class
