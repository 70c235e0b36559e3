<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmAdhocMonthView
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim Appearance21 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance22 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance15 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance11 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance18 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance17 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DayOfWeekLook1 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Sunday)
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DayOfWeekLook2 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Monday)
        Dim Appearance16 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DayOfWeekLook3 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Tuesday)
        Dim Appearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DayOfWeekLook4 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Wednesday)
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DayOfWeekLook5 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Thursday)
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DayOfWeekLook6 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Friday)
        Dim Appearance12 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim DayOfWeekLook7 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Saturday)
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance13 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance20 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance14 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim Appearance19 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmAdhocMonthView))
        Me.tvAdhocMonthView = New System.Windows.Forms.TreeView()
        Me.TlStrip = New System.Windows.Forms.ToolStrip()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel()
        Me.udmAdhocMonthview = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._frmAdhocMonthViewUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmAdhocMonthViewUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmAdhocMonthViewUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmAdhocMonthViewUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmAdhocMonthViewAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.chkShowProject = New System.Windows.Forms.CheckBox()
        Me.UltraCalendarLook2 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.uciMonthView = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UmvsMonthview = New Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle()
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.lblMonth = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.TlStrip.SuspendLayout()
        CType(Me.udmAdhocMonthview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UmvsMonthview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tvAdhocMonthView
        '
        Me.tvAdhocMonthView.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tvAdhocMonthView.BackColor = System.Drawing.Color.White
        Me.tvAdhocMonthView.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvAdhocMonthView.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.tvAdhocMonthView.ForeColor = System.Drawing.Color.Black
        Me.tvAdhocMonthView.HideSelection = False
        Me.tvAdhocMonthView.LineColor = System.Drawing.Color.WhiteSmoke
        Me.tvAdhocMonthView.Location = New System.Drawing.Point(1, 115)
        Me.tvAdhocMonthView.Name = "tvAdhocMonthView"
        Me.tvAdhocMonthView.Size = New System.Drawing.Size(284, 629)
        Me.tvAdhocMonthView.TabIndex = 29
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.Font = New System.Drawing.Font("Tahoma", 9.0!)
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnClose, Me.tsptitle})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(1028, 37)
        Me.TlStrip.TabIndex = 27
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
        Me.tsptitle.Size = New System.Drawing.Size(145, 25)
        Me.tsptitle.Text = "Adhoc Monthview"
        '
        'udmAdhocMonthview
        '
        Me.udmAdhocMonthview.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.Faster
        Me.udmAdhocMonthview.AutoHideDelay = 100
        Me.udmAdhocMonthview.BorderStyleSplitterBars = Infragistics.Win.UIElementBorderStyle.Solid
        Me.udmAdhocMonthview.CaptionButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003
        Me.udmAdhocMonthview.CaptionStyle = Infragistics.Win.UltraWinDock.CaptionStyle.Office2003
        Me.udmAdhocMonthview.HostControl = Me
        Me.udmAdhocMonthview.ShowCloseButton = False
        Me.udmAdhocMonthview.ShowDisabledButtons = False
        Me.udmAdhocMonthview.ShowMenuButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.udmAdhocMonthview.ShowPinButton = False
        Appearance21.BackColor = System.Drawing.Color.Silver
        Me.udmAdhocMonthview.SplitterBarAppearance = Appearance21
        Me.udmAdhocMonthview.SplitterBarWidth = 2
        Appearance22.BackColor = System.Drawing.Color.Silver
        Me.udmAdhocMonthview.UnpinnedTabAreaAppearance = Appearance22
        Me.udmAdhocMonthview.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.VisualStudio2005
        '
        '_frmAdhocMonthViewUnpinnedTabAreaLeft
        '
        Me._frmAdhocMonthViewUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._frmAdhocMonthViewUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmAdhocMonthViewUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 37)
        Me._frmAdhocMonthViewUnpinnedTabAreaLeft.Name = "_frmAdhocMonthViewUnpinnedTabAreaLeft"
        Me._frmAdhocMonthViewUnpinnedTabAreaLeft.Owner = Me.udmAdhocMonthview
        Me._frmAdhocMonthViewUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 709)
        Me._frmAdhocMonthViewUnpinnedTabAreaLeft.TabIndex = 30
        '
        '_frmAdhocMonthViewUnpinnedTabAreaRight
        '
        Me._frmAdhocMonthViewUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._frmAdhocMonthViewUnpinnedTabAreaRight.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmAdhocMonthViewUnpinnedTabAreaRight.Location = New System.Drawing.Point(1028, 37)
        Me._frmAdhocMonthViewUnpinnedTabAreaRight.Name = "_frmAdhocMonthViewUnpinnedTabAreaRight"
        Me._frmAdhocMonthViewUnpinnedTabAreaRight.Owner = Me.udmAdhocMonthview
        Me._frmAdhocMonthViewUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 709)
        Me._frmAdhocMonthViewUnpinnedTabAreaRight.TabIndex = 31
        '
        '_frmAdhocMonthViewUnpinnedTabAreaTop
        '
        Me._frmAdhocMonthViewUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._frmAdhocMonthViewUnpinnedTabAreaTop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmAdhocMonthViewUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 37)
        Me._frmAdhocMonthViewUnpinnedTabAreaTop.Name = "_frmAdhocMonthViewUnpinnedTabAreaTop"
        Me._frmAdhocMonthViewUnpinnedTabAreaTop.Owner = Me.udmAdhocMonthview
        Me._frmAdhocMonthViewUnpinnedTabAreaTop.Size = New System.Drawing.Size(1028, 0)
        Me._frmAdhocMonthViewUnpinnedTabAreaTop.TabIndex = 32
        '
        '_frmAdhocMonthViewUnpinnedTabAreaBottom
        '
        Me._frmAdhocMonthViewUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._frmAdhocMonthViewUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmAdhocMonthViewUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 746)
        Me._frmAdhocMonthViewUnpinnedTabAreaBottom.Name = "_frmAdhocMonthViewUnpinnedTabAreaBottom"
        Me._frmAdhocMonthViewUnpinnedTabAreaBottom.Owner = Me.udmAdhocMonthview
        Me._frmAdhocMonthViewUnpinnedTabAreaBottom.Size = New System.Drawing.Size(1028, 0)
        Me._frmAdhocMonthViewUnpinnedTabAreaBottom.TabIndex = 33
        '
        '_frmAdhocMonthViewAutoHideControl
        '
        Me._frmAdhocMonthViewAutoHideControl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmAdhocMonthViewAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._frmAdhocMonthViewAutoHideControl.Name = "_frmAdhocMonthViewAutoHideControl"
        Me._frmAdhocMonthViewAutoHideControl.Owner = Me.udmAdhocMonthview
        Me._frmAdhocMonthViewAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._frmAdhocMonthViewAutoHideControl.TabIndex = 34
        '
        'chkShowProject
        '
        Me.chkShowProject.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.chkShowProject.AutoSize = True
        Me.chkShowProject.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.chkShowProject.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.chkShowProject.ForeColor = System.Drawing.Color.WhiteSmoke
        Me.chkShowProject.Location = New System.Drawing.Point(915, 16)
        Me.chkShowProject.Name = "chkShowProject"
        Me.chkShowProject.Size = New System.Drawing.Size(91, 23)
        Me.chkShowProject.TabIndex = 644
        Me.chkShowProject.Text = "Show All"
        Me.chkShowProject.UseVisualStyleBackColor = False
        '
        'UltraCalendarLook2
        '
        Appearance15.BackColor = System.Drawing.Color.White
        Appearance15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.UltraCalendarLook2.AlternateMonthDayAppearance = Appearance15
        Appearance11.FontData.BoldAsString = "False"
        Appearance11.FontData.SizeInPoints = 12.0!
        Me.UltraCalendarLook2.AppointmentAppearance = Appearance11
        Appearance3.BorderColor = System.Drawing.Color.Gainsboro
        Me.UltraCalendarLook2.DayAppearance = Appearance3
        Appearance18.FontData.SizeInPoints = 11.0!
        Me.UltraCalendarLook2.DayOfWeekHeaderAppearance = Appearance18
        Appearance17.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance17.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Appearance17.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance17.FontData.BoldAsString = "True"
        Appearance17.ForeColor = System.Drawing.Color.White
        DayOfWeekLook1.HeaderAppearance = Appearance17
        Appearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Appearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance2.FontData.BoldAsString = "True"
        Appearance2.ForeColor = System.Drawing.Color.White
        DayOfWeekLook2.HeaderAppearance = Appearance2
        Appearance16.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Appearance16.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance16.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance16.FontData.BoldAsString = "True"
        Appearance16.ForeColor = System.Drawing.Color.White
        DayOfWeekLook3.HeaderAppearance = Appearance16
        Appearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Appearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance6.FontData.BoldAsString = "True"
        Appearance6.ForeColor = System.Drawing.Color.White
        DayOfWeekLook4.HeaderAppearance = Appearance6
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Appearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance4.FontData.BoldAsString = "True"
        Appearance4.ForeColor = System.Drawing.Color.White
        DayOfWeekLook5.HeaderAppearance = Appearance4
        Appearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Appearance1.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance1.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance1.FontData.BoldAsString = "True"
        Appearance1.ForeColor = System.Drawing.Color.White
        DayOfWeekLook6.HeaderAppearance = Appearance1
        Appearance12.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Appearance12.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        Appearance12.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        Appearance12.FontData.BoldAsString = "True"
        Appearance12.ForeColor = System.Drawing.Color.White
        DayOfWeekLook7.HeaderAppearance = Appearance12
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook1)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook2)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook3)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook4)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook5)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook6)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook7)
        Appearance5.BackColor = System.Drawing.Color.White
        Appearance5.FontData.SizeInPoints = 14.0!
        Appearance5.ForeColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.UltraCalendarLook2.MonthDayAppearance = Appearance5
        Appearance13.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        Appearance13.ForeColor = System.Drawing.Color.Black
        Me.UltraCalendarLook2.SelectedDayAppearance = Appearance13
        Appearance9.BackColor = System.Drawing.Color.White
        Me.UltraCalendarLook2.TodayAppearance = Appearance9
        Appearance20.BackColor = System.Drawing.Color.White
        Appearance20.BackColor2 = System.Drawing.Color.White
        Appearance20.BorderColor = System.Drawing.Color.Orange
        Me.UltraCalendarLook2.TodayHeaderAppearance = Appearance20
        '
        'UmvsMonthview
        '
        Me.UmvsMonthview.ActivityDisplayStyle = Infragistics.Win.UltraWinSchedule.ActivityDisplayStyleEnum.TimeIntervals
        Me.UmvsMonthview.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance7.BackColor = System.Drawing.Color.White
        Me.UmvsMonthview.Appearance = Appearance7
        Me.UmvsMonthview.AppointmentEndTimeVisible = True
        Me.UmvsMonthview.AutoAppointmentDialog = False
        Me.UmvsMonthview.BorderStyle = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UmvsMonthview.BorderStyleDay = Infragistics.Win.UIElementBorderStyle.InsetSoft
        Me.UmvsMonthview.CalendarInfo = Me.uciMonthView
        Me.UmvsMonthview.CalendarLook = Me.UltraCalendarLook2
        Me.UmvsMonthview.DayDisplayStyle = Infragistics.Win.UltraWinSchedule.DayDisplayStyleEnum.ShowLeadingAndTrailingDays
        Me.UmvsMonthview.DayOfWeekHeaderDisplayStyle = Infragistics.Win.UltraWinSchedule.DayDisplayStyleEnum.ShowFullWithNav
        Me.UmvsMonthview.Location = New System.Drawing.Point(300, 115)
        Me.UmvsMonthview.Name = "UmvsMonthview"
        Me.UmvsMonthview.ScrollbarVisible = False
        Me.UmvsMonthview.ShowClickToAddIndicator = Infragistics.Win.DefaultableBoolean.[False]
        Me.UmvsMonthview.Size = New System.Drawing.Size(706, 606)
        Me.UmvsMonthview.TabIndex = 641
        Me.UmvsMonthview.TimeDisplayStyle = Infragistics.Win.UltraWinSchedule.TimeDisplayStyleEnum.Smart
        Me.UmvsMonthview.WeekendDisplayStyle = Infragistics.Win.UltraWinSchedule.WeekendDisplayStyleEnum.Displayed
        Me.UmvsMonthview.YearDisplayStyle = Infragistics.Win.UltraWinSchedule.YearDisplayStyleEnum.Displayed
        '
        'ugbDetails
        '
        Me.ugbDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance19.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance19
        Me.ugbDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.Rounded4
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Controls.Add(Me.btnPrev)
        Me.ugbDetails.Controls.Add(Me.lblMonth)
        Me.ugbDetails.Controls.Add(Me.chkShowProject)
        Appearance14.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbDetails.HeaderAppearance = Appearance14
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Etched
        Me.ugbDetails.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.CenterBottom
        Me.ugbDetails.Location = New System.Drawing.Point(0, 46)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(1028, 58)
        Me.ugbDetails.TabIndex = 667
        '
        'btnNext
        '
        Me.btnNext.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.BackgroundImage = My.Resources.Resources.Right2022w16
        Me.btnNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNext.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnNext.FlatAppearance.BorderSize = 0
        Me.btnNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.ForeColor = System.Drawing.Color.Black
        Me.btnNext.Location = New System.Drawing.Point(587, 17)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(16, 16)
        Me.btnNext.TabIndex = 643
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnPrev
        '
        Me.btnPrev.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPrev.BackColor = System.Drawing.Color.Transparent
        Me.btnPrev.BackgroundImage = My.Resources.Resources.left2022w16
        Me.btnPrev.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPrev.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnPrev.FlatAppearance.BorderSize = 0
        Me.btnPrev.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnPrev.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnPrev.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrev.ForeColor = System.Drawing.Color.Black
        Me.btnPrev.Location = New System.Drawing.Point(412, 17)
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
        Me.lblMonth.Location = New System.Drawing.Point(454, 14)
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
        Me.Label16.Location = New System.Drawing.Point(129, 11)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(106, 13)
        Me.Label16.TabIndex = 664
        Me.Label16.Text = "Adhoc Monthview"
        Me.Label16.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 10.0!)
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(296, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(40, 17)
        Me.Label15.TabIndex = 663
        Me.Label15.Text = "View"
        Me.Label15.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.PictureBox2.Location = New System.Drawing.Point(409, 719)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(595, 4)
        Me.PictureBox2.TabIndex = 670
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox1.Location = New System.Drawing.Point(299, 719)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(109, 4)
        Me.PictureBox1.TabIndex = 669
        Me.PictureBox1.TabStop = False
        '
        'frmAdhocMonthView
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me._frmAdhocMonthViewAutoHideControl)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.tvAdhocMonthView)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.UmvsMonthview)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me._frmAdhocMonthViewUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._frmAdhocMonthViewUnpinnedTabAreaTop)
        Me.Controls.Add(Me._frmAdhocMonthViewUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._frmAdhocMonthViewUnpinnedTabAreaRight)
        Me.Controls.Add(Me.TlStrip)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmAdhocMonthView"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Adhoc MonthView"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.udmAdhocMonthview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UmvsMonthview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tvAdhocMonthView As System.Windows.Forms.TreeView
    Friend WithEvents udmAdhocMonthview As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _frmAdhocMonthViewUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmAdhocMonthViewUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmAdhocMonthViewUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmAdhocMonthViewUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmAdhocMonthViewAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents UltraCalendarLook2 As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents uciMonthView As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UmvsMonthview As Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle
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
