<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmMonthView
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
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim _HeaderAppearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _AlternateMonthDayAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _AppointmentAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _DayAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _DayOfWeekHeaderAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DayOfWeekLook1 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Sunday)
        Dim _HeaderAppearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DayOfWeekLook2 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Monday)
        Dim _HeaderAppearance3 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DayOfWeekLook3 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Tuesday)
        Dim _HeaderAppearance5 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DayOfWeekLook4 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Wednesday)
        Dim _HeaderAppearance6 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DayOfWeekLook5 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Thursday)
        Dim _HeaderAppearance2 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DayOfWeekLook6 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Friday)
        Dim _HeaderAppearance4 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim DayOfWeekLook7 As Infragistics.Win.UltraWinSchedule.DayOfWeekLook = New Infragistics.Win.UltraWinSchedule.DayOfWeekLook(System.DayOfWeek.Saturday)
        Dim _HeaderAppearance8 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _MonthDayAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _SelectedDayAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _TodayAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim _TodayHeaderAppearance1 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance9 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim appearance7 As Infragistics.Win.Appearance = New Infragistics.Win.Appearance()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmMonthView))
        Me.UmvsMonthview = New Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle()
        Me.uciMonthView = New Infragistics.Win.UltraWinSchedule.UltraCalendarInfo(Me.components)
        Me.UltraCalendarLook2 = New Infragistics.Win.UltraWinSchedule.UltraCalendarLook(Me.components)
        Me.lblDate = New System.Windows.Forms.Label()
        Me.btnClose = New System.Windows.Forms.ToolStripButton()
        Me.TlStrip = New System.Windows.Forms.ToolStrip()
        Me.tsbClose = New System.Windows.Forms.ToolStripButton()
        Me.tsptitle = New System.Windows.Forms.ToolStripLabel()
        Me.ugbDetails = New Infragistics.Win.Misc.UltraGroupBox()
        Me.btnNext = New System.Windows.Forms.Button()
        Me.btnPrev = New System.Windows.Forms.Button()
        Me.lblMonth = New System.Windows.Forms.Label()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        CType(Me.UmvsMonthview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TlStrip.SuspendLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ugbDetails.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'UmvsMonthview
        '
        Me.UmvsMonthview.ActivityDisplayStyle = CType(1, Infragistics.Win.UltraWinSchedule.ActivityDisplayStyleEnum)
        Me.UmvsMonthview.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right, System.Windows.Forms.AnchorStyles)
        _HeaderAppearance9.BackColor = System.Drawing.Color.White
        _HeaderAppearance9.FontData.Name = "Tahoma"
        _HeaderAppearance9.FontData.SizeInPoints = 9.75!
        Me.UmvsMonthview.Appearance = _HeaderAppearance9
        Me.UmvsMonthview.AppointmentEndTimeVisible = True
        Me.UmvsMonthview.AutoAppointmentDialog = False
        Me.UmvsMonthview.BorderStyle = Infragistics.Win.UIElementBorderStyle.None
        Me.UmvsMonthview.BorderStyleDay = Infragistics.Win.UIElementBorderStyle.Solid
        Me.UmvsMonthview.CalendarInfo = Me.uciMonthView
        Me.UmvsMonthview.CalendarLook = Me.UltraCalendarLook2
        Me.UmvsMonthview.DayDisplayStyle = CType(3, Infragistics.Win.UltraWinSchedule.DayDisplayStyleEnum)
        Me.UmvsMonthview.DayOfWeekHeaderDisplayStyle = CType(1, Infragistics.Win.UltraWinSchedule.DayDisplayStyleEnum)
        Me.UmvsMonthview.Location = New System.Drawing.Point(16, 122)
        Me.UmvsMonthview.Name = "UmvsMonthview"
        Me.UmvsMonthview.ScrollbarVisible = False
        Me.UmvsMonthview.ShowClickToAddIndicator = Infragistics.Win.DefaultableBoolean.[False]
        Me.UmvsMonthview.Size = New System.Drawing.Size(991, 593)
        Me.UmvsMonthview.TabIndex = 0
        Me.UmvsMonthview.TimeDisplayStyle = CType(3, Infragistics.Win.UltraWinSchedule.TimeDisplayStyleEnum)
        Me.UmvsMonthview.WeekendDisplayStyle = CType(1, Infragistics.Win.UltraWinSchedule.WeekendDisplayStyleEnum)
        Me.UmvsMonthview.YearDisplayStyle = CType(1, Infragistics.Win.UltraWinSchedule.YearDisplayStyleEnum)
        '
        'UltraCalendarLook2
        '
        _AlternateMonthDayAppearance1.BackColor = System.Drawing.Color.White
        _AlternateMonthDayAppearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.UltraCalendarLook2.AlternateMonthDayAppearance = _AlternateMonthDayAppearance1
        _AppointmentAppearance1.FontData.BoldAsString = "False"
        _AppointmentAppearance1.FontData.SizeInPoints = 12.0!
        Me.UltraCalendarLook2.AppointmentAppearance = _AppointmentAppearance1
        _DayAppearance1.BorderColor = System.Drawing.Color.Gainsboro
        Me.UltraCalendarLook2.DayAppearance = _DayAppearance1
        _DayOfWeekHeaderAppearance1.FontData.SizeInPoints = 11.0!
        Me.UltraCalendarLook2.DayOfWeekHeaderAppearance = _DayOfWeekHeaderAppearance1
        _HeaderAppearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(0, Byte), Integer))
        _HeaderAppearance7.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        _HeaderAppearance7.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        _HeaderAppearance7.FontData.BoldAsString = "True"
        _HeaderAppearance7.ForeColor = System.Drawing.Color.White
        DayOfWeekLook1.HeaderAppearance = _HeaderAppearance7
        _HeaderAppearance3.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        _HeaderAppearance3.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        _HeaderAppearance3.BackGradientStyle = CType(2, Infragistics.Win.GradientStyle)
        _HeaderAppearance3.FontData.BoldAsString = "True"
        _HeaderAppearance3.ForeColor = System.Drawing.Color.White
        DayOfWeekLook2.HeaderAppearance = _HeaderAppearance3
        _HeaderAppearance5.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        _HeaderAppearance5.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        _HeaderAppearance5.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        _HeaderAppearance5.FontData.BoldAsString = "True"
        _HeaderAppearance5.ForeColor = System.Drawing.Color.White
        DayOfWeekLook3.HeaderAppearance = _HeaderAppearance5
        _HeaderAppearance6.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        _HeaderAppearance6.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        _HeaderAppearance6.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        _HeaderAppearance6.FontData.BoldAsString = "True"
        _HeaderAppearance6.ForeColor = System.Drawing.Color.White
        DayOfWeekLook4.HeaderAppearance = _HeaderAppearance6
        _HeaderAppearance2.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        _HeaderAppearance2.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        _HeaderAppearance2.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        _HeaderAppearance2.FontData.BoldAsString = "True"
        _HeaderAppearance2.ForeColor = System.Drawing.Color.White
        DayOfWeekLook5.HeaderAppearance = _HeaderAppearance2
        _HeaderAppearance4.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        _HeaderAppearance4.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        _HeaderAppearance4.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        _HeaderAppearance4.FontData.BoldAsString = "True"
        _HeaderAppearance4.ForeColor = System.Drawing.Color.White
        DayOfWeekLook6.HeaderAppearance = _HeaderAppearance4
        _HeaderAppearance8.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        _HeaderAppearance8.BackColor2 = System.Drawing.Color.FromArgb(CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer), CType(CType(103, Byte), Integer))
        _HeaderAppearance8.BackGradientStyle = CType(1, Infragistics.Win.GradientStyle)
        _HeaderAppearance8.FontData.BoldAsString = "True"
        _HeaderAppearance8.ForeColor = System.Drawing.Color.White
        DayOfWeekLook7.HeaderAppearance = _HeaderAppearance8
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook1)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook2)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook3)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook4)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook5)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook6)
        Me.UltraCalendarLook2.DaysOfWeekLook.Add(DayOfWeekLook7)
        _MonthDayAppearance1.BackColor = System.Drawing.Color.White
        _MonthDayAppearance1.FontData.SizeInPoints = 14.0!
        _MonthDayAppearance1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer), CType(CType(155, Byte), Integer))
        Me.UltraCalendarLook2.MonthDayAppearance = _MonthDayAppearance1
        _SelectedDayAppearance1.BackColor = System.Drawing.Color.FromArgb(CType(CType(254, Byte), Integer), CType(CType(248, Byte), Integer), CType(CType(243, Byte), Integer))
        _SelectedDayAppearance1.ForeColor = System.Drawing.Color.Black
        Me.UltraCalendarLook2.SelectedDayAppearance = _SelectedDayAppearance1
        _TodayAppearance1.BackColor = System.Drawing.Color.White
        Me.UltraCalendarLook2.TodayAppearance = _TodayAppearance1
        _TodayHeaderAppearance1.BackColor = System.Drawing.Color.White
        _TodayHeaderAppearance1.BackColor2 = System.Drawing.Color.White
        _TodayHeaderAppearance1.BorderColor = System.Drawing.Color.Orange
        Me.UltraCalendarLook2.TodayHeaderAppearance = _TodayHeaderAppearance1
        '
        'lblDate
        '
        Me.lblDate.BackColor = System.Drawing.Color.Transparent
        Me.lblDate.Font = New System.Drawing.Font("Tahoma", 15.75!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblDate.ForeColor = System.Drawing.Color.Maroon
        Me.lblDate.Location = New System.Drawing.Point(809, 55)
        Me.lblDate.Name = "lblDate"
        Me.lblDate.Size = New System.Drawing.Size(154, 22)
        Me.lblDate.TabIndex = 16
        Me.lblDate.Visible = False
        '
        'btnClose
        '
        Me.btnClose.Image = My.Resources.Resources.Close
        Me.btnClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.btnClose.Name = "btnClose"
        Me.btnClose.Size = New System.Drawing.Size(37, 33)
        Me.btnClose.Text = "Close"
        Me.btnClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        '
        'TlStrip
        '
        Me.TlStrip.BackColor = System.Drawing.Color.White
        Me.TlStrip.GripMargin = New System.Windows.Forms.Padding(0)
        Me.TlStrip.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.TlStrip.ImageScalingSize = New System.Drawing.Size(22, 22)
        Me.TlStrip.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.tsbClose, Me.tsptitle})
        Me.TlStrip.Location = New System.Drawing.Point(0, 0)
        Me.TlStrip.Name = "TlStrip"
        Me.TlStrip.Padding = New System.Windows.Forms.Padding(0, 5, 0, 5)
        Me.TlStrip.RenderMode = System.Windows.Forms.ToolStripRenderMode.System
        Me.TlStrip.Size = New System.Drawing.Size(1028, 35)
        Me.TlStrip.TabIndex = 19
        '
        'tsbClose
        '
        Me.tsbClose.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsbClose.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsbClose.Font = New System.Drawing.Font("Webdings", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.tsbClose.ForeColor = System.Drawing.Color.Black
        Me.tsbClose.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.tsbClose.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsbClose.Name = "tsbClose"
        Me.tsbClose.Padding = New System.Windows.Forms.Padding(10, 0, 10, 0)
        Me.tsbClose.Size = New System.Drawing.Size(49, 23)
        Me.tsbClose.Text = "r"
        Me.tsbClose.TextImageRelation = System.Windows.Forms.TextImageRelation.ImageAboveText
        Me.tsbClose.ToolTipText = "Close"
        '
        'tsptitle
        '
        Me.tsptitle.Alignment = System.Windows.Forms.ToolStripItemAlignment.Right
        Me.tsptitle.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Text
        Me.tsptitle.Font = New System.Drawing.Font("Verdana", 11.0!)
        Me.tsptitle.Margin = New System.Windows.Forms.Padding(0, 1, 0, 1)
        Me.tsptitle.Name = "tsptitle"
        Me.tsptitle.Padding = New System.Windows.Forms.Padding(0, 0, 5, 0)
        Me.tsptitle.Size = New System.Drawing.Size(121, 23)
        Me.tsptitle.Text = "My Monthview"
        '
        'ugbDetails
        '
        appearance9.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.ugbDetails.Appearance = appearance9
        Me.ugbDetails.BorderStyle = CType(4, Infragistics.Win.Misc.GroupBoxBorderStyle)
        Me.ugbDetails.Controls.Add(Me.btnNext)
        Me.ugbDetails.Controls.Add(Me.btnPrev)
        Me.ugbDetails.Controls.Add(Me.lblMonth)
        Me.ugbDetails.Dock = System.Windows.Forms.DockStyle.Top
        appearance7.BackColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.ugbDetails.HeaderAppearance = appearance7
        Me.ugbDetails.HeaderBorderStyle = Infragistics.Win.UIElementBorderStyle.Rounded1
        Me.ugbDetails.HeaderPosition = CType(9, Infragistics.Win.Misc.GroupBoxHeaderPosition)
        Me.ugbDetails.Location = New System.Drawing.Point(0, 35)
        Me.ugbDetails.Name = "ugbDetails"
        Me.ugbDetails.Size = New System.Drawing.Size(1028, 58)
        Me.ugbDetails.TabIndex = 665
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
        Me.btnNext.Location = New System.Drawing.Point(578, 19)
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
        Me.btnPrev.Location = New System.Drawing.Point(423, 19)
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
        Me.lblMonth.Font = New System.Drawing.Font("Verdana", 13.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblMonth.ForeColor = System.Drawing.Color.White
        Me.lblMonth.Location = New System.Drawing.Point(459, 16)
        Me.lblMonth.Name = "lblMonth"
        Me.lblMonth.Size = New System.Drawing.Size(103, 22)
        Me.lblMonth.TabIndex = 640
        Me.lblMonth.Text = "Jan 2022"
        Me.lblMonth.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Verdana", 8.0!)
        Me.Label16.ForeColor = System.Drawing.Color.Maroon
        Me.Label16.Location = New System.Drawing.Point(331, 13)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(87, 13)
        Me.Label16.TabIndex = 664
        Me.Label16.Text = "My Monthview"
        Me.Label16.Visible = False
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.Label15.ForeColor = System.Drawing.Color.FromArgb(CType(CType(244, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.Label15.Location = New System.Drawing.Point(454, 9)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(29, 12)
        Me.Label15.TabIndex = 663
        Me.Label15.Text = "View"
        Me.Label15.Visible = False
        '
        'PictureBox2
        '
        Me.PictureBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox2.BackColor = System.Drawing.Color.FromArgb(CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer), CType(CType(71, Byte), Integer))
        Me.PictureBox2.Location = New System.Drawing.Point(142, 716)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(863, 4)
        Me.PictureBox2.TabIndex = 668
        Me.PictureBox2.TabStop = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.PictureBox1.BackColor = System.Drawing.Color.FromArgb(CType(CType(217, Byte), Integer), CType(CType(114, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PictureBox1.Location = New System.Drawing.Point(13, 716)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(129, 4)
        Me.PictureBox1.TabIndex = 667
        Me.PictureBox1.TabStop = False
        '
        'frmMonthView
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.White
        Me.ClientSize = New System.Drawing.Size(1028, 746)
        Me.Controls.Add(Me.Label16)
        Me.Controls.Add(Me.Label15)
        Me.Controls.Add(Me.UmvsMonthview)
        Me.Controls.Add(Me.PictureBox2)
        Me.Controls.Add(Me.PictureBox1)
        Me.Controls.Add(Me.ugbDetails)
        Me.Controls.Add(Me.TlStrip)
        Me.Controls.Add(Me.lblDate)
        Me.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "frmMonthView"
        Me.Text = "Month View"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.UmvsMonthview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TlStrip.ResumeLayout(False)
        Me.TlStrip.PerformLayout()
        CType(Me.ugbDetails, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ugbDetails.ResumeLayout(False)
        Me.ugbDetails.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents UmvsMonthview As Infragistics.Win.UltraWinSchedule.UltraMonthViewSingle
    Friend WithEvents btnClose As System.Windows.Forms.ToolStripButton
    Friend WithEvents lblDate As System.Windows.Forms.Label
    Friend WithEvents uciMonthView As Infragistics.Win.UltraWinSchedule.UltraCalendarInfo
    Friend WithEvents UltraCalendarLook2 As Infragistics.Win.UltraWinSchedule.UltraCalendarLook
    Friend WithEvents TlStrip As System.Windows.Forms.ToolStrip
    Friend WithEvents tsbClose As System.Windows.Forms.ToolStripButton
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
