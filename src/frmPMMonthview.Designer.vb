<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmPMMonthview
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance34 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DayOfWeekLook2 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Sunday)
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DayOfWeekLook3 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Monday)
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DayOfWeekLook4 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Tuesday)
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DayOfWeekLook5 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Wednesday)
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DayOfWeekLook6 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Thursday)
        Dim Appearance23 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DayOfWeekLook7 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Friday)
        Dim Appearance24 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DayOfWeekLook8 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Saturday)
        Dim Appearance25 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance28 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmPMMonthview))
        Me.tvPMMonthview = New System.Windows.Forms.TreeView
        Me.tsPMMonthView = New System.Windows.Forms.ToolStrip
        Me.btnNew = New System.Windows.Forms.ToolStripButton
        Me.tssNew = New System.Windows.Forms.ToolStripSeparator
        Me.btnSave = New System.Windows.Forms.ToolStripButton
        Me.tssSave = New System.Windows.Forms.ToolStripSeparator
        Me.btnClose = New System.Windows.Forms.ToolStripButton
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel
        Me.udmPMMonthview = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._frmPMMonthviewUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmPMMonthviewUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmPMMonthviewUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmPMMonthviewUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea
        Me._frmPMMonthviewAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl
        Me.UmvsMonthview = New Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle
        Me.uciMonthView = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraCalendarLook2 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.chkShowProject = New System.Windows.Forms.CheckBox
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox
        Me.btnNext = New System.Windows.Forms.Button
        Me.btnPrev = New System.Windows.Forms.Button
        Me.lblMonth = New System.Windows.Forms.Label
        Me.Label16 = New System.Windows.Forms.Label
        Me.Label15 = New System.Windows.Forms.Label
        Me.PictureBox2 = New System.Windows.Forms.PictureBox
        Me.PictureBox1 = New System.Windows.Forms.PictureBox
        Me.tsPMMonthView.SuspendLayout()
        CType(Me.udmPMMonthview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UmvsMonthview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tvPMMonthview
        '
        Me.tvPMMonthview.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tvPMMonthview.BackColor = System.Drawing.Color.White
        Me.tvPMMonthview.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvPMMonthview.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.tvPMMonthview.ForeColor = System.Drawing.Color.Black
        Me.tvPMMonthview.HideSelection = False
        Me.tvPMMonthview.Location = New System.Drawing.Point(1, 115)
        Me.tvPMMonthview.Name = "tvPMMonthview"
        Me.tvPMMonthview.Size = New System.Drawing.Size(284, 629)
        Me.tvPMMonthview.TabIndex = 1
        '
        'tsPMMonthView
        '
        Me.tsPMMonthView.BackColor = System.Drawing.Color.White
        Me.tsPMMonthView.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsPMMonthView.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsPMMonthView.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsPMMonthView.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsPMMonthView.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.tssNew, Me.btnSave, Me.tssSave, Me.btnClose, Me.tsptitle})
        Me.tsPMMonthView.Location = New System.Drawing.Point(0, 0)
        Me.tsPMMonthView.Name = "tsPMMonthView"
        Me.tsPMMonthView.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsPMMonthView.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsPMMonthView.Size = New System.Drawing.Size(1028, 37)
        Me.tsPMMonthView.TabIndex = 15
        Me.tsPMMonthView.Text = "ToolStrip"
        '
        'btnNew
        '
        Me.btnNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNew.Image = Global.TimeTracker.My.Resources.Resources._New
        Me.btnNew.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnNew.Name = "btnNew"
        Me.btnNew.Size = New System.Drawing.Size(26, 40)
        Me.btnNew.Text = "New"
        Me.btnNew.Visible = False
        '
        'tssNew
        '
        Me.tssNew.Name = "tssNew"
        Me.tssNew.Size = New System.Drawing.Size(6, 43)
        Me.tssNew.Visible = False
        '
        'btnSave
        '
        Me.btnSave.Image = Global.TimeTracker.My.Resources.Resources.Save
        Me.btnSave.ImageTransparentColor = System.Drawing.Color.Black
        Me.btnSave.Name = "btnSave"
        Me.btnSave.Size = New System.Drawing.Size(37, 40)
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
        Me.btnClose.Font = New System.Drawing.Font("Webdings", 12.0!)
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
        Me.tsptitle.Size = New System.Drawing.Size(221, 25)
        Me.tsptitle.Text = "Project Manager Monthview"
        '
        'udmPMMonthview
        '
        Me.udmPMMonthview.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.UltraFast
        Me.udmPMMonthview.AutoHideDelay = 100
        Me.udmPMMonthview.BorderStyleSplitterBars = Infragistics.Win.UIElementBorderStyle.Solid
        Me.udmPMMonthview.CaptionButtonStyle = CType(20, Infragistics.Win.UIElementButtonStyle)
        Me.udmPMMonthview.CaptionStyle = Infragistics.Win.UltraWinDock.CaptionStyle.Vertical
        Me.udmPMMonthview.HostControl = Me
        Me.udmPMMonthview.ShowCloseButton = False
        Me.udmPMMonthview.ShowDisabledButtons = False
        Me.udmPMMonthview.ShowMenuButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.udmPMMonthview.ShowPinButton = False
        Appearance1.BackColor = System.Drawing.Color.LightGray
        Me.udmPMMonthview.SplitterBarAppearance = Appearance1
        Me.udmPMMonthview.SplitterBarWidth = 2
        Appearance34.BackColor = System.Drawing.Color.Silver
        Me.udmPMMonthview.UnpinnedTabAreaAppearance = Appearance34
        Me.udmPMMonthview.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.Office2003
        '
        '_frmPMMonthviewUnpinnedTabAreaLeft
        '
        Me._frmPMMonthviewUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._frmPMMonthviewUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmPMMonthviewUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 53)
        Me._frmPMMonthviewUnpinnedTabAreaLeft.Name = "_frmPMMonthviewUnpinnedTabAreaLeft"
        Me._frmPMMonthviewUnpinnedTabAreaLeft.Owner = Me.udmPMMonthview
        Me._frmPMMonthviewUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 693)
        Me._frmPMMonthviewUnpinnedTabAreaLeft.TabIndex = 18
        '
        '_frmPMMonthviewUnpinnedTabAreaRight
        '
        Me._frmPMMonthviewUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._frmPMMonthviewUnpinnedTabAreaRight.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmPMMonthviewUnpinnedTabAreaRight.Location = New System.Drawing.Point(1028, 53)
        Me._frmPMMonthviewUnpinnedTabAreaRight.Name = "_frmPMMonthviewUnpinnedTabAreaRight"
        Me._frmPMMonthviewUnpinnedTabAreaRight.Owner = Me.udmPMMonthview
        Me._frmPMMonthviewUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 693)
        Me._frmPMMonthviewUnpinnedTabAreaRight.TabIndex = 19
        '
        '_frmPMMonthviewUnpinnedTabAreaTop
        '
        Me._frmPMMonthviewUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._frmPMMonthviewUnpinnedTabAreaTop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmPMMonthviewUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 53)
        Me._frmPMMonthviewUnpinnedTabAreaTop.Name = "_frmPMMonthviewUnpinnedTabAreaTop"
        Me._frmPMMonthviewUnpinnedTabAreaTop.Owner = Me.udmPMMonthview
        Me._frmPMMonthviewUnpinnedTabAreaTop.Size = New System.Drawing.Size(1028, 0)
        Me._frmPMMonthviewUnpinnedTabAreaTop.TabIndex = 20
        '
        '_frmPMMonthviewUnpinnedTabAreaBottom
        '
        Me._frmPMMonthviewUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._frmPMMonthviewUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmPMMonthviewUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 746)
        Me._frmPMMonthviewUnpinnedTabAreaBottom.Name = "_frmPMMonthviewUnpinnedTabAreaBottom"
        Me._frmPMMonthviewUnpinnedTabAreaBottom.Owner = Me.udmPMMonthview
        Me._frmPMMonthviewUnpinnedTabAreaBottom.Size = New System.Drawing.Size(1028, 0)
        Me._frmPMMonthviewUnpinnedTabAreaBottom.TabIndex = 21
        '
        '_frmPMMonthviewAutoHideControl
        '
        Me._frmPMMonthviewAutoHideControl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmPMMonthviewAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._frmPMMonthviewAutoHideControl.Name = "_frmPMMonthviewAutoHideControl"
        Me._frmPMMonthviewAutoHideControl.Owner = Me.udmPMMonthview
        Me._frmPMMonthviewAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._frmPMMonthviewAutoHideControl.TabIndex = 22
        '
        'UmvsMonthview
        '
        Me.UmvsMonthview.ActivityDisplayStyle = Infragistics.Win.UltraWinSchedule.ActivityDisplayStyleEnum.Bar
        Me.UmvsMonthview.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        Appearance2.BackColor = System.Drawing.Color.White
        Me.UmvsMonthview.Appearance = Appearance2
        Me.UmvsMonthview.AppointmentEndTimeVisible = True
        Me.UmvsMonthview.AutoAppointmentDialog = False
        Me.UmvsMonthview.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UmvsMonthview.BorderStyleDay = Infragistics.Win.UIElementBorderStyle.Rounded3
        Me.UmvsMonthview.CalendarInfo = Me.uciMonthView
        Me.UmvsMonthview.CalendarLook = Me.UltraCalendarLook2
        Me.UmvsMonthview.DayDisplayStyle = CType(3, Infragistics.Win.UltraWinSchedule.DayDisplayStyleEnum)
        Me.UmvsMonthview.DayOfWeekHeaderDisplayStyle = Infragistics.Win.UltraWinSchedule.DayDisplayStyleEnum.Full
        Me.UmvsMonthview.Location = New System.Drawing.Point(300, 115)
        Me.UmvsMonthview.Name = "UmvsMonthview"
        Me.UmvsMonthview.ScrollbarVisible = False
        Me.UmvsMonthview.ShowClickToAddIndicator = Infragistics.Win.DefaultableBoolean.[False]
        Me.UmvsMonthview.Size = New System.Drawing.Size(706, 615)
        Me.UmvsMonthview.TabIndex = 637
        Me.UmvsMonthview.TimeDisplayStyle = Infragistics.Win.UltraWinSchedule.TimeDisplayStyleEnum.Normal
        Me.UmvsMonthview.WeekendDisplayStyle = Infragistics.Win.UltraWinSchedule.WeekendDisplayStyleEnum.Full
        Me.UmvsMonthview.YearDisplayStyle = Infragistics.Win.UltraWinSchedule.YearDisplayStyleEnum.Full
        '
        'UltraCalendarLook2
        '
        Appearance3.BackColor = System.Drawing.Color.White
        Appearance3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.UltraCalendarLook2.AlternateMonthDayAppearance = Appearance3
        Appearance20.FontData.BoldAsString = "False"
        Appearance20.FontData.SizeInPoints = 12.0!
        Me.UltraCalendarLook2.AppointmentAppearance = Appearance20
        Appearance16.BorderColor = System.Drawing.Color.Gainsboro
        Me.UltraCalendarLook2.DayAppearance = Appearance16
        Appearance15.FontData.SizeInPoints = 11.0!
        Me.UltraCalendarLook2.DayOfWeekHeaderAppearance = Appearance15
        Appearance18.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance18.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance18.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance18.FontData.BoldAsString = "True"
        Appearance18.ForeColor = System.Drawing.Color.White
        DayOfWeekLook2.HeaderAppearance = Appearance18
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Appearance17.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.White
        DayOfWeekLook3.HeaderAppearance = Appearance17
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Appearance19.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance19.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance19.FontData.BoldAsString = "True"
        Appearance19.ForeColor = System.Drawing.Color.White
        DayOfWeekLook4.HeaderAppearance = Appearance19
        Appearance21.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Appearance21.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance21.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance21.FontData.BoldAsString = "True"
        Appearance21.ForeColor = System.Drawing.Color.White
        DayOfWeekLook5.HeaderAppearance = Appearance21
        Appearance23.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Appearance23.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance23.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance23.FontData.BoldAsString = "True"
        Appearance23.ForeColor = System.Drawing.Color.White
        DayOfWeekLook6.HeaderAppearance = Appearance23
        Appearance24.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Appearance24.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance24.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance24.FontData.BoldAsString = "True"
        Appearance24.ForeColor = System.Drawing.Color.White
        DayOfWeekLook7.HeaderAppearance = Appearance24
        Appearance25.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Appearance25.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance25.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance25.FontData.BoldAsString = "True"
        Appearance25.ForeColor = System.Drawing.Color.White
        DayOfWeekLook8.HeaderAppearance = Appearance25
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook2)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook3)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook4)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook5)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook6)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook7)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook8)
        Appearance6.BackColor = System.Drawing.Color.White
        Appearance6.FontData.SizeInPoints = 14.0!
        Appearance6.ForeColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.UltraCalendarLook2.MonthDayAppearance = Appearance6
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Appearance13.ForeColor = System.Drawing.Color.Black
        Me.UltraCalendarLook2.SelectedDayAppearance = Appearance13
        Appearance14.BackColor = System.Drawing.Color.White
        Me.UltraCalendarLook2.TodayAppearance = Appearance14
        Appearance4.BackColor = System.Drawing.Color.White
        Appearance4.BackColor2 = System.Drawing.Color.White
        Appearance4.BorderColor = System.Drawing.Color.Orange
        Me.UltraCalendarLook2.TodayHeaderAppearance = Appearance4
        '
        'chkShowProject
        '
        Me.chkShowProject.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkShowProject.AutoSize = True
        Me.chkShowProject.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowProject.ForeColor = System.Drawing.Color.White
        Me.chkShowProject.Location = New System.Drawing.Point(915, 17)
        Me.chkShowProject.Name = "chkShowProject"
        Me.chkShowProject.Size = New System.Drawing.Size(91, 23)
        Me.chkShowProject.TabIndex = 500
        Me.chkShowProject.Text = "Show All"
        Me.chkShowProject.UseVisualStyleBackColor = True
        '
        'ugbDetails
        '
        Me.ugbDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance5
        Me.ugbDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded4UltraThick
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Controls.Add(Me.btnPrev)
        Me.ugbDetails.Controls.Add(Me.lblMonth)
        Me.ugbDetails.Controls.Add(Me.chkShowProject)
        Appearance28.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbDetails.HeaderAppearance = Appearance28
        Me.ugbDetails.HeaderBorderStyle = CType(10, Infragistics.Win.UIElementBorderStyle)
        Me.ugbDetails.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOutsideBorder
        Me.ugbDetails.Location = New System.Drawing.Point(0, 46)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(1028, 58)
        Me.ugbDetails.TabIndex = 665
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
        Me.btnNext.Location = New System.Drawing.Point(588, 18)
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
        Me.btnPrev.Location = New System.Drawing.Point(426, 18)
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
        Me.lblMonth.Location = New System.Drawing.Point(461, 15)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(107, 22)
        Me.lblMonth.TabIndex = 640
        Me.lblMonth.Text = "JAN 2022"
        Me.lblMonth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Maroon
        Me.Label16.Location = New System.Drawing.Point(232, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(140, 13)
        Me.Label16.TabIndex = 664
        Me.Label16.Text = "Project Manager Monthview"
        Me.Label16.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(409, 14)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(55, 13)
        Me.Label15.TabIndex = 663
        Me.Label15.Text = "View (PM)"
        Me.Label15.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.PictureBox2.Location = New System.Drawing.Point(428, 732)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(579, 4)
        Me.PictureBox2.TabIndex = 668
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox1.Location = New System.Drawing.Point(303, 732)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(125, 4)
        Me.PictureBox1.TabIndex = 667
        Me.PictureBox1.TabStop = False
        '
        'frmPMMonthview
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me._frmPMMonthviewAutoHideControl)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.tvPMMonthview)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.UmvsMonthview)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me._frmPMMonthviewUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._frmPMMonthviewUnpinnedTabAreaTop)
        Me.Controls.Add(Me._frmPMMonthviewUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._frmPMMonthviewUnpinnedTabAreaRight)
        Me.Controls.Add(Me.tsPMMonthView)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmPMMonthview"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Month View"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tsPMMonthView.ResumeLayout(False)
        Me.tsPMMonthView.PerformLayout()
        CType(Me.udmPMMonthview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UmvsMonthview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsPMMonthView As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssNew As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssSave As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tvPMMonthview As System.Windows.Forms.TreeView
    Friend WithEvents udmPMMonthview As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _frmPMMonthviewUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmPMMonthviewUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmPMMonthviewUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmPMMonthviewUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmPMMonthviewAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents UmvsMonthview As Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle
    Friend WithEvents UltraCalendarLook2 As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents uciMonthView As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents chkShowProject As System.Windows.Forms.CheckBox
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
