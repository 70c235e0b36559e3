<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmRMMonthview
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
        Dim Appearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraCalendarAlternateMonthDayAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraCalendarAppointmentAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraCalendarDayAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraCalendarDayOfWeekHeaderAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DayOfWeekLook1 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Sunday)
        Dim UltraCalendarDayOfWeekHeaderAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DayOfWeekLook2 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Monday)
        Dim UltraCalendarDayOfWeekHeaderAppearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DayOfWeekLook3 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Tuesday)
        Dim UltraCalendarDayOfWeekHeaderAppearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DayOfWeekLook4 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Wednesday)
        Dim UltraCalendarDayOfWeekHeaderAppearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DayOfWeekLook5 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Thursday)
        Dim UltraCalendarDayOfWeekHeaderAppearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DayOfWeekLook6 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Friday)
        Dim UltraCalendarDayOfWeekHeaderAppearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DayOfWeekLook7 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Saturday)
        Dim UltraCalendarDayOfWeekHeaderAppearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraCalendarMonthDayAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraCalendarSelectedDayAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraCalendarTodayAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim UltraCalendarTodayHeaderAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim Appearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmRMMonthview))
        Me.tvRMMonthview = New System.Windows.Forms.TreeView()
        Me.tsRMMonthView = New System.Windows.Forms.ToolStrip()
        Me.btnNew = New System.Windows.Forms.ToolStripButton()
        Me.tssNew = New System.Windows.Forms.ToolStripSeparator()
        Me.btnSave = New System.Windows.Forms.ToolStripButton()
        Me.tssSave = New System.Windows.Forms.ToolStripSeparator()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel()
        Me.udmRMMonthview = New Infragistics.Win.UltraWinDock.UltraDockManager(Me.components)
        Me._frmRMMonthviewUnpinnedTabAreaLeft = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmRMMonthviewUnpinnedTabAreaRight = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmRMMonthviewUnpinnedTabAreaTop = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmRMMonthviewUnpinnedTabAreaBottom = New Infragistics.Win.UltraWinDock.UnpinnedTabArea()
        Me._frmRMMonthviewAutoHideControl = New Infragistics.Win.UltraWinDock.AutoHideControl()
        Me.UmvsMonthview = New Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle()
        Me.uciMonthView = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraCalendarLook2 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.lblMonth = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.tsRMMonthView.SuspendLayout()
        CType(Me.udmRMMonthview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.UmvsMonthview, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'tvRMMonthview
        '
        Me.tvRMMonthview.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.tvRMMonthview.BackColor = System.Drawing.Color.White
        Me.tvRMMonthview.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.tvRMMonthview.Font = New System.Drawing.Font("Verdana", 9.75!)
        Me.tvRMMonthview.ForeColor = System.Drawing.Color.Black
        Me.tvRMMonthview.HideSelection = False
        Me.tvRMMonthview.Location = New System.Drawing.Point(1, 117)
        Me.tvRMMonthview.Name = "tvRMMonthview"
        Me.tvRMMonthview.Size = New System.Drawing.Size(284, 629)
        Me.tvRMMonthview.TabIndex = 18
        '
        'tsRMMonthView
        '
        Me.tsRMMonthView.BackColor = System.Drawing.Color.White
        Me.tsRMMonthView.Font = New System.Drawing.Font("Tahoma", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.tsRMMonthView.GripMargin = New System.Windows.Forms.Padding(0)
        Me.tsRMMonthView.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.tsRMMonthView.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.tsRMMonthView.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.btnNew, Me.tssNew, Me.btnSave, Me.tssSave, Me.btnClose, Me.tsptitle})
        Me.tsRMMonthView.Location = New System.Drawing.Point(0, 0)
        Me.tsRMMonthView.Name = "tsRMMonthView"
        Me.tsRMMonthView.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.tsRMMonthView.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.tsRMMonthView.Size = New System.Drawing.Size(1028, 37)
        Me.tsRMMonthView.TabIndex = 16
        '
        'btnNew
        '
        Me.btnNew.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.btnNew.Image = My.Resources.New2022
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
        Me.btnSave.Image = My.Resources.Save2022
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
        Me.tsptitle.Margin = New System.Windows.Forms.Padding(0, 2, 0, 2)
        Me.tsptitle.Name = "tsptitle"
        Me.tsptitle.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsptitle.Size = New System.Drawing.Size(254, 23)
        Me.tsptitle.Text = "Reporting Manager Monthview"
        '
        'udmRMMonthview
        '
        Me.udmRMMonthview.AnimationSpeed = Infragistics.Win.UltraWinDock.AnimationSpeed.UltraFast
        Me.udmRMMonthview.AutoHideDelay = 100
        Me.udmRMMonthview.BorderStyleSplitterBars = Infragistics.Win.UIElementBorderStyle.None
        Me.udmRMMonthview.CaptionButtonStyle = Infragistics.Win.UIElementButtonStyle.Office2003Button
        Me.udmRMMonthview.CaptionStyle = Infragistics.Win.UltraWinDock.CaptionStyle.AutoHideTab
        Me.udmRMMonthview.HostControl = Me
        Me.udmRMMonthview.ShowCloseButton = False
        Me.udmRMMonthview.ShowDisabledButtons = False
        Me.udmRMMonthview.ShowMenuButton = Infragistics.Win.DefaultableBoolean.[False]
        Me.udmRMMonthview.ShowPinButton = False
        Appearance1.BackColor = System.Drawing.Color.Silver
        Me.udmRMMonthview.SplitterBarAppearance = Appearance1
        Me.udmRMMonthview.SplitterBarWidth = 2
        Appearance2.BackColor = System.Drawing.Color.Silver
        Me.udmRMMonthview.UnpinnedTabAreaAppearance = Appearance2
        Me.udmRMMonthview.UnpinnedTabStyle = Infragistics.Win.UltraWinTabs.TabStyle.ExcelHybrid
        '
        '_frmRMMonthviewUnpinnedTabAreaLeft
        '
        Me._frmRMMonthviewUnpinnedTabAreaLeft.Dock = System.Windows.Forms.DockStyle.Left
        Me._frmRMMonthviewUnpinnedTabAreaLeft.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmRMMonthviewUnpinnedTabAreaLeft.Location = New System.Drawing.Point(0, 53)
        Me._frmRMMonthviewUnpinnedTabAreaLeft.Name = "_frmRMMonthviewUnpinnedTabAreaLeft"
        Me._frmRMMonthviewUnpinnedTabAreaLeft.Owner = Me.udmRMMonthview
        Me._frmRMMonthviewUnpinnedTabAreaLeft.Size = New System.Drawing.Size(0, 693)
        Me._frmRMMonthviewUnpinnedTabAreaLeft.TabIndex = 19
        '
        '_frmRMMonthviewUnpinnedTabAreaRight
        '
        Me._frmRMMonthviewUnpinnedTabAreaRight.Dock = System.Windows.Forms.DockStyle.Right
        Me._frmRMMonthviewUnpinnedTabAreaRight.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmRMMonthviewUnpinnedTabAreaRight.Location = New System.Drawing.Point(1028, 53)
        Me._frmRMMonthviewUnpinnedTabAreaRight.Name = "_frmRMMonthviewUnpinnedTabAreaRight"
        Me._frmRMMonthviewUnpinnedTabAreaRight.Owner = Me.udmRMMonthview
        Me._frmRMMonthviewUnpinnedTabAreaRight.Size = New System.Drawing.Size(0, 693)
        Me._frmRMMonthviewUnpinnedTabAreaRight.TabIndex = 20
        '
        '_frmRMMonthviewUnpinnedTabAreaTop
        '
        Me._frmRMMonthviewUnpinnedTabAreaTop.Dock = System.Windows.Forms.DockStyle.Top
        Me._frmRMMonthviewUnpinnedTabAreaTop.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmRMMonthviewUnpinnedTabAreaTop.Location = New System.Drawing.Point(0, 53)
        Me._frmRMMonthviewUnpinnedTabAreaTop.Name = "_frmRMMonthviewUnpinnedTabAreaTop"
        Me._frmRMMonthviewUnpinnedTabAreaTop.Owner = Me.udmRMMonthview
        Me._frmRMMonthviewUnpinnedTabAreaTop.Size = New System.Drawing.Size(1028, 0)
        Me._frmRMMonthviewUnpinnedTabAreaTop.TabIndex = 21
        '
        '_frmRMMonthviewUnpinnedTabAreaBottom
        '
        Me._frmRMMonthviewUnpinnedTabAreaBottom.Dock = System.Windows.Forms.DockStyle.Bottom
        Me._frmRMMonthviewUnpinnedTabAreaBottom.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmRMMonthviewUnpinnedTabAreaBottom.Location = New System.Drawing.Point(0, 746)
        Me._frmRMMonthviewUnpinnedTabAreaBottom.Name = "_frmRMMonthviewUnpinnedTabAreaBottom"
        Me._frmRMMonthviewUnpinnedTabAreaBottom.Owner = Me.udmRMMonthview
        Me._frmRMMonthviewUnpinnedTabAreaBottom.Size = New System.Drawing.Size(1028, 0)
        Me._frmRMMonthviewUnpinnedTabAreaBottom.TabIndex = 22
        '
        '_frmRMMonthviewAutoHideControl
        '
        Me._frmRMMonthviewAutoHideControl.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me._frmRMMonthviewAutoHideControl.Location = New System.Drawing.Point(0, 0)
        Me._frmRMMonthviewAutoHideControl.Name = "_frmRMMonthviewAutoHideControl"
        Me._frmRMMonthviewAutoHideControl.Owner = Me.udmRMMonthview
        Me._frmRMMonthviewAutoHideControl.Size = New System.Drawing.Size(0, 0)
        Me._frmRMMonthviewAutoHideControl.TabIndex = 23
        '
        'UmvsMonthview
        '
        Me.UmvsMonthview.ActivityDisplayStyle = Infragistics.Win.UltraWinSchedule.ActivityDisplayStyleEnum.Date
        Me.UmvsMonthview.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance3.BackColor = System.Drawing.Color.White
        Me.UmvsMonthview.Appearance = Appearance3
        Me.UmvsMonthview.AppointmentEndTimeVisible = True
        Me.UmvsMonthview.AutoAppointmentDialog = False
        Me.UmvsMonthview.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UmvsMonthview.BorderStyleDay = Infragistics.Win.UIElementBorderStyle.Raised
        Me.UmvsMonthview.CalendarInfo = Me.uciMonthView
        Me.UmvsMonthview.CalendarLook = Me.UltraCalendarLook2
        Me.UmvsMonthview.DayDisplayStyle = Infragistics.Win.UltraWinSchedule.DayDisplayStyleEnum.FullDate
        Me.UmvsMonthview.DayOfWeekHeaderDisplayStyle = Infragistics.Win.UltraWinSchedule.DayDisplayStyleEnum.LongFullText
        Me.UmvsMonthview.Location = New System.Drawing.Point(295, 119)
        Me.UmvsMonthview.Name = "UmvsMonthview"
        Me.UmvsMonthview.ScrollbarVisible = False
        Me.UmvsMonthview.ShowClickToAddIndicator = Infragistics.Win.DefaultableBoolean.[False]
        Me.UmvsMonthview.Size = New System.Drawing.Size(719, 608)
        Me.UmvsMonthview.TabIndex = 638
        Me.UmvsMonthview.TimeDisplayStyle = Infragistics.Win.UltraWinSchedule.TimeDisplayStyleEnum.Time
        Me.UmvsMonthview.WeekendDisplayStyle = Infragistics.Win.UltraWinSchedule.WeekendDisplayStyleEnum.Normal
        Me.UmvsMonthview.YearDisplayStyle = Infragistics.Win.UltraWinSchedule.YearDisplayStyleEnum.LongFullText
        '
        'UltraCalendarLook2
        '
        UltraCalendarAlternateMonthDayAppearance1.BackColor = System.Drawing.Color.White
        UltraCalendarAlternateMonthDayAppearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.UltraCalendarLook2.AlternateMonthDayAppearance = UltraCalendarAlternateMonthDayAppearance1
        UltraCalendarAppointmentAppearance1.FontData.BoldAsString = "False"
        UltraCalendarAppointmentAppearance1.FontData.SizeInPoints = 12.0!
        Me.UltraCalendarLook2.AppointmentAppearance = UltraCalendarAppointmentAppearance1
        UltraCalendarDayAppearance1.BorderColor = System.Drawing.Color.Gainsboro
        Me.UltraCalendarLook2.DayAppearance = UltraCalendarDayAppearance1
        UltraCalendarDayOfWeekHeaderAppearance1.FontData.SizeInPoints = 11.0!
        Me.UltraCalendarLook2.DayOfWeekHeaderAppearance = UltraCalendarDayOfWeekHeaderAppearance1
        UltraCalendarDayOfWeekHeaderAppearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(0, Byte), Integer))
        UltraCalendarDayOfWeekHeaderAppearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        UltraCalendarDayOfWeekHeaderAppearance2.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        UltraCalendarDayOfWeekHeaderAppearance2.FontData.BoldAsString = "True"
        UltraCalendarDayOfWeekHeaderAppearance2.ForeColor = System.Drawing.Color.White
        DayOfWeekLook1.HeaderAppearance = UltraCalendarDayOfWeekHeaderAppearance2
        UltraCalendarDayOfWeekHeaderAppearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        UltraCalendarDayOfWeekHeaderAppearance3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        UltraCalendarDayOfWeekHeaderAppearance3.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        UltraCalendarDayOfWeekHeaderAppearance3.FontData.BoldAsString = "True"
        UltraCalendarDayOfWeekHeaderAppearance3.ForeColor = System.Drawing.Color.White
        DayOfWeekLook2.HeaderAppearance = UltraCalendarDayOfWeekHeaderAppearance3
        UltraCalendarDayOfWeekHeaderAppearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        UltraCalendarDayOfWeekHeaderAppearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        UltraCalendarDayOfWeekHeaderAppearance4.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        UltraCalendarDayOfWeekHeaderAppearance4.FontData.BoldAsString = "True"
        UltraCalendarDayOfWeekHeaderAppearance4.ForeColor = System.Drawing.Color.White
        DayOfWeekLook3.HeaderAppearance = UltraCalendarDayOfWeekHeaderAppearance4
        UltraCalendarDayOfWeekHeaderAppearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        UltraCalendarDayOfWeekHeaderAppearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        UltraCalendarDayOfWeekHeaderAppearance5.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        UltraCalendarDayOfWeekHeaderAppearance5.FontData.BoldAsString = "True"
        UltraCalendarDayOfWeekHeaderAppearance5.ForeColor = System.Drawing.Color.White
        DayOfWeekLook4.HeaderAppearance = UltraCalendarDayOfWeekHeaderAppearance5
        UltraCalendarDayOfWeekHeaderAppearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        UltraCalendarDayOfWeekHeaderAppearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        UltraCalendarDayOfWeekHeaderAppearance6.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        UltraCalendarDayOfWeekHeaderAppearance6.FontData.BoldAsString = "True"
        UltraCalendarDayOfWeekHeaderAppearance6.ForeColor = System.Drawing.Color.White
        DayOfWeekLook5.HeaderAppearance = UltraCalendarDayOfWeekHeaderAppearance6
        UltraCalendarDayOfWeekHeaderAppearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        UltraCalendarDayOfWeekHeaderAppearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        UltraCalendarDayOfWeekHeaderAppearance7.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        UltraCalendarDayOfWeekHeaderAppearance7.FontData.BoldAsString = "True"
        UltraCalendarDayOfWeekHeaderAppearance7.ForeColor = System.Drawing.Color.White
        DayOfWeekLook6.HeaderAppearance = UltraCalendarDayOfWeekHeaderAppearance7
        UltraCalendarDayOfWeekHeaderAppearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        UltraCalendarDayOfWeekHeaderAppearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        UltraCalendarDayOfWeekHeaderAppearance8.BackGradientStyle = Infragistics.Win.GradientStyle.Vertical
        UltraCalendarDayOfWeekHeaderAppearance8.FontData.BoldAsString = "True"
        UltraCalendarDayOfWeekHeaderAppearance8.ForeColor = System.Drawing.Color.White
        DayOfWeekLook7.HeaderAppearance = UltraCalendarDayOfWeekHeaderAppearance8
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook1)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook2)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook3)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook4)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook5)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook6)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook7)
        UltraCalendarMonthDayAppearance1.BackColor = System.Drawing.Color.White
        UltraCalendarMonthDayAppearance1.FontData.SizeInPoints = 14.0!
        UltraCalendarMonthDayAppearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.UltraCalendarLook2.MonthDayAppearance = UltraCalendarMonthDayAppearance1
        UltraCalendarSelectedDayAppearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        UltraCalendarSelectedDayAppearance1.ForeColor = System.Drawing.Color.Black
        Me.UltraCalendarLook2.SelectedDayAppearance = UltraCalendarSelectedDayAppearance1
        UltraCalendarTodayAppearance1.BackColor = System.Drawing.Color.White
        Me.UltraCalendarLook2.TodayAppearance = UltraCalendarTodayAppearance1
        UltraCalendarTodayHeaderAppearance1.BackColor = System.Drawing.Color.White
        UltraCalendarTodayHeaderAppearance1.BackColor2 = System.Drawing.Color.White
        UltraCalendarTodayHeaderAppearance1.BorderColor = System.Drawing.Color.Orange
        Me.UltraCalendarLook2.TodayHeaderAppearance = UltraCalendarTodayHeaderAppearance1
        '
        'ugbDetails
        '
        Me.ugbDetails.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Appearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ugbDetails.Appearance = Appearance4
        Me.ugbDetails.BorderStyle = Infragistics.Win.Misc.GroupBoxBorderStyle.RectangularSolid
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Controls.Add(Me.btnPrev)
        Me.ugbDetails.Controls.Add(Me.lblMonth)
        Appearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbDetails.HeaderAppearance = Appearance5
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.ugbDetails.HeaderPosition = Infragistics.Win.Misc.GroupBoxHeaderPosition.LeftOutsideBorder
        Me.ugbDetails.Location = New System.Drawing.Point(0, 46)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(1028, 58)
        Me.ugbDetails.TabIndex = 666
        '
        'btnNext
        '
        Me.btnNext.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnNext.BackColor = System.Drawing.Color.Transparent
        Me.btnNext.BackgroundImage = My.Resources.Right2022w16
        Me.btnNext.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnNext.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnNext.FlatAppearance.BorderSize = 0
        Me.btnNext.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnNext.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnNext.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnNext.ForeColor = System.Drawing.Color.Black
        Me.btnNext.Location = New System.Drawing.Point(589, 17)
        Me.btnNext.Name = "btnNext"
        Me.btnNext.Size = New System.Drawing.Size(16, 16)
        Me.btnNext.TabIndex = 643
        Me.btnNext.UseVisualStyleBackColor = False
        '
        'btnPrev
        '
        Me.btnPrev.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.btnPrev.BackColor = System.Drawing.Color.Transparent
        Me.btnPrev.BackgroundImage = My.Resources.left2022w16
        Me.btnPrev.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Zoom
        Me.btnPrev.FlatAppearance.BorderColor = System.Drawing.Color.DimGray
        Me.btnPrev.FlatAppearance.BorderSize = 0
        Me.btnPrev.FlatAppearance.MouseDownBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnPrev.FlatAppearance.MouseOverBackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.btnPrev.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.btnPrev.ForeColor = System.Drawing.Color.Black
        Me.btnPrev.Location = New System.Drawing.Point(413, 17)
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
        Me.lblMonth.Location = New System.Drawing.Point(457, 14)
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
        Me.Label16.Location = New System.Drawing.Point(237, 9)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(179, 13)
        Me.Label16.TabIndex = 664
        Me.Label16.Text = "Reporting Manager Monthview"
        Me.Label16.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(451, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(65, 13)
        Me.Label15.TabIndex = 663
        Me.Label15.Text = "View (RM)"
        Me.Label15.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.PictureBox2.Location = New System.Drawing.Point(405, 727)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(610, 4)
        Me.PictureBox2.TabIndex = 670
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox1.Location = New System.Drawing.Point(296, 727)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(109, 4)
        Me.PictureBox1.TabIndex = 669
        Me.PictureBox1.TabStop = False
        '
        'frmRMMonthview
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.WhiteSmoke
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me._frmRMMonthviewAutoHideControl)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.tvRMMonthview)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me.UmvsMonthview)
        Me.Controls.Add(Me._frmRMMonthviewUnpinnedTabAreaLeft)
        Me.Controls.Add(Me._frmRMMonthviewUnpinnedTabAreaTop)
        Me.Controls.Add(Me._frmRMMonthviewUnpinnedTabAreaBottom)
        Me.Controls.Add(Me._frmRMMonthviewUnpinnedTabAreaRight)
        Me.Controls.Add(Me.tsRMMonthView)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Black
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmRMMonthview"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Month View"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        Me.tsRMMonthView.ResumeLayout(False)
        Me.tsRMMonthView.PerformLayout()
        CType(Me.udmRMMonthview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.UmvsMonthview, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents tsRMMonthView As System.Windows.Forms.ToolStrip
    Friend WithEvents btnNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssNew As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents tssSave As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents tvRMMonthview As System.Windows.Forms.TreeView
    Friend WithEvents udmRMMonthview As Infragistics.Win.UltraWinDock.UltraDockManager
    Friend WithEvents _frmRMMonthviewAutoHideControl As Infragistics.Win.UltraWinDock.AutoHideControl
    Friend WithEvents _frmRMMonthviewUnpinnedTabAreaTop As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmRMMonthviewUnpinnedTabAreaBottom As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmRMMonthviewUnpinnedTabAreaLeft As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents _frmRMMonthviewUnpinnedTabAreaRight As Infragistics.Win.UltraWinDock.UnpinnedTabArea
    Friend WithEvents UmvsMonthview As Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle
    Friend WithEvents UltraCalendarLook2 As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents uciMonthView As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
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
