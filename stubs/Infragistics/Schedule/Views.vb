' Stand-in for the Infragistics schedule views: the view base and the owner-drawn month views.
Imports System.ComponentModel
Imports System.Globalization
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinSchedule.MonthViewMulti

Namespace Infragistics.Win.UltraWinSchedule

    ''' <summary>
    ''' A view of a calendar. The month views paint the shown month as a 6 x 7 grid of days coloured by the
    ''' look; a click on a day makes it the active day before Click is raised, and the shown month follows
    ''' the active day.
    ''' </summary>
    Public MustInherit Class UltraScheduleControlBase
        Inherits Control
        Implements ISupportInitialize

        Private infoValue As UltraCalendarInfo
        Private lookValue As UltraCalendarLook
        Private shownMonth As Date
        Friend MonthGrid, ShowsAppointments As Boolean

        Protected Sub New()
            SetStyle(ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
            BackColor = Color.White
        End Sub

        ''' <summary>
        ''' The control's Appearance and BorderStyle are stored and never painted here, so the
        ''' background is always BackColor with no border. Infragistics draws the control with both.
        ''' </summary>
        Public Property Appearance As New Appearance()
        Public Property BorderStyle As UIElementBorderStyle

        Public Property CalendarInfo As UltraCalendarInfo
            Get
                If infoValue Is Nothing Then Me.CalendarInfo = New UltraCalendarInfo(Nothing)
                Return infoValue
            End Get
            Set(value As UltraCalendarInfo)
                If infoValue IsNot Nothing Then
                    RemoveHandler infoValue.Changed, AddressOf Redraw
                    RemoveHandler infoValue.ActiveDayChanged, AddressOf ActiveDayChanged
                End If
                infoValue = value
                If value IsNot Nothing Then
                    AddHandler value.Changed, AddressOf Redraw
                    AddHandler value.ActiveDayChanged, AddressOf ActiveDayChanged
                End If
                Invalidate()
            End Set
        End Property

        Public Property CalendarLook As UltraCalendarLook
            Get
                If lookValue Is Nothing Then Me.CalendarLook = New UltraCalendarLook(Nothing)
                Return lookValue
            End Get
            Set(value As UltraCalendarLook)
                If lookValue IsNot Nothing Then RemoveHandler lookValue.Changed, AddressOf Redraw
                lookValue = value
                If value IsNot Nothing Then AddHandler value.Changed, AddressOf Redraw
                Invalidate()
            End Set
        End Property

        Private Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Private Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Private Sub Redraw(sender As Object, e As EventArgs)
            Invalidate()
        End Sub

        Private Sub ActiveDayChanged(sender As Object, e As EventArgs)
            If IsHandleCreated Then ShowMonthOf(CalendarInfo.ActiveDay.Date)
            Invalidate()
        End Sub

        ' The month is first decided when the view comes on screen, so that it is announced then.
        Protected Overrides Sub OnHandleCreated(e As EventArgs)
            MyBase.OnHandleCreated(e)
            ShowMonthOf(CalendarInfo.ActiveDay.Date)
        End Sub

        ''' <summary>Brings the month of d on screen; the change is announced before it is made.</summary>
        Friend Sub ShowMonthOf(d As Date)
            Dim first As New Date(d.Year, d.Month, 1)
            If first = shownMonth Then Return
            OnBeforeMonthScroll(New BeforeMonthScrollEventArgs(New Month(first.Year, first.Month)))
            shownMonth = first
            Invalidate()
        End Sub

        Friend Overridable Sub OnBeforeMonthScroll(e As BeforeMonthScrollEventArgs)
        End Sub

        Private ReadOnly Property FirstShownMonth As Date
            Get
                If shownMonth <> Date.MinValue Then Return shownMonth
                Dim active As Date = CalendarInfo.ActiveDay.Date
                Return New Date(active.Year, active.Month, 1)
            End Get
        End Property

        Private ReadOnly Property RowHeight As Integer
            Get
                Return Font.Height + 4
            End Get
        End Property

        ' Place index (0 to 41) of the grid under the month title and the day-of-week captions.
        Private Function CellBounds(index As Integer) As Rectangle
            Dim top As Integer = 2 * RowHeight
            Dim w As Single = ClientSize.Width / 7.0F, h As Single = (ClientSize.Height - top) / 6.0F
            Dim col As Integer = index Mod 7, row As Integer = index \ 7
            Return Rectangle.FromLTRB(CInt(col * w), top + CInt(row * h), CInt((col + 1) * w), top + CInt((row + 1) * h))
        End Function

        Private Shared Function FirstWeekDay() As Integer
            Return CultureInfo.CurrentCulture.DateTimeFormat.FirstDayOfWeek
        End Function

        ' The cell of the first day of the shown month.
        Private Function FirstCell() As Integer
            Return (FirstShownMonth.DayOfWeek - FirstWeekDay() + 7) Mod 7
        End Function

        Private Function DayAt(p As Point, ByRef d As Date) As Boolean
            Dim first As Date = FirstShownMonth
            For i As Integer = 0 To Date.DaysInMonth(first.Year, first.Month) - 1
                If CellBounds(FirstCell() + i).Contains(p) Then
                    d = first.AddDays(i)
                    Return True
                End If
            Next
            Return False
        End Function

        Private Function AppointmentsOn(d As Date) As List(Of Appointment)
            ' Only the start date is matched, so an appointment that runs over several days is
            ' listed on its first day only. The Infragistics month views show it on each day it
            ' covers.
            Return CalendarInfo.Appointments.Items.FindAll(Function(a) a.StartDateTime.Date = d)
        End Function

        ' A day cell holds the day number on its first line and one appointment on each line below.
        Private Function AppointmentAt(p As Point, d As Date) As Appointment
            Dim line As Integer = (p.Y - CellBounds(FirstCell() + d.Day - 1).Top - 1) \ RowHeight - 1
            Dim onDay As List(Of Appointment) = AppointmentsOn(d)
            If line >= 0 AndAlso line < onDay.Count Then Return onDay(line)
            Return Nothing
        End Function

        Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
            Dim d As Date
            If MonthGrid AndAlso DayAt(e.Location, d) AndAlso d <= CalendarInfo.MaxDate Then
                Dim selected As List(Of Appointment) = CalendarInfo.SelectedAppointments.Items
                selected.Clear()
                Dim hit As Appointment = If(ShowsAppointments, AppointmentAt(e.Location, d), Nothing)
                If hit IsNot Nothing Then selected.Add(hit)
                CalendarInfo.ActiveDay = CalendarInfo.GetDay(d, True)
            End If
            MyBase.OnMouseDown(e)
        End Sub

        Protected Overrides Sub OnPaint(e As PaintEventArgs)
            MyBase.OnPaint(e)
            If Not MonthGrid Then Return
            Dim g As Graphics = e.Graphics, first As Date = FirstShownMonth
            Dim center As TextFormatFlags = TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter
            Using bold As New Font(Font, FontStyle.Bold)
                TextRenderer.DrawText(g, first.ToString("MMMM yyyy"), bold, New Rectangle(0, 0, ClientSize.Width, RowHeight), ForeColor, center)
                Dim names As String() = CultureInfo.CurrentCulture.DateTimeFormat.AbbreviatedDayNames
                For c As Integer = 0 To 6
                    Dim r As Rectangle = CellBounds(c)
                    TextRenderer.DrawText(g, names((c + FirstWeekDay()) Mod 7), Font, New Rectangle(r.X, RowHeight, r.Width, RowHeight), SystemColors.GrayText, center)
                Next
                g.DrawLine(Pens.Silver, 0, 2 * RowHeight - 1, ClientSize.Width, 2 * RowHeight - 1)
                For i As Integer = 0 To Date.DaysInMonth(first.Year, first.Month) - 1
                    PaintDay(g, first.AddDays(i), CellBounds(FirstCell() + i), bold)
                Next
            End Using
        End Sub

        ' The day's colours and boldness come from its day-of-year look, overridden by its day look.
        Private Sub PaintDay(g As Graphics, d As Date, cell As Rectangle, bold As Font)
            Dim back As Color = BackColor, fore As Color = ForeColor, isBold As Boolean
            Dim yearLook As DayOfYearLook = CalendarLook.DaysOfYearLook.Find(d)
            Dim dayLook As DayLook = CalendarLook.FindDayLook(d, False)
            ' Of each appearance, only the back colour, fore colour and bold flag are used. Font
            ' names, images and other settings are ignored, whereas Infragistics resolves the full
            ' appearance.
            For Each app As Appearance In {If(yearLook Is Nothing, Nothing, yearLook.Appearance), If(dayLook Is Nothing, Nothing, dayLook.Appearance)}
                If app Is Nothing Then Continue For
                If Not app.BackColor.IsEmpty Then back = app.BackColor
                If Not app.ForeColor.IsEmpty Then fore = app.ForeColor
                If app.FontData.Bold <> DefaultableBoolean.Default Then isBold = (app.FontData.Bold = DefaultableBoolean.True)
            Next
            If d = CalendarInfo.ActiveDay.Date Then
                back = CalendarLook.ActiveDayAppearance.BackColor
                If back.IsEmpty Then back = Color.LightSteelBlue
            End If
            If d > CalendarInfo.MaxDate Then fore = SystemColors.GrayText
            Using b As New SolidBrush(back)
                g.FillRectangle(b, Rectangle.Inflate(cell, -1, -1))
            End Using
            If d = Date.Today Then g.DrawRectangle(Pens.DarkRed, cell.X + 1, cell.Y + 1, cell.Width - 3, cell.Height - 3)
            If Not ShowsAppointments Then
                TextRenderer.DrawText(g, d.Day.ToString(), If(isBold, bold, Font), cell, fore, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
                Return
            End If
            Dim line As New Rectangle(cell.X + 3, cell.Y + 1, cell.Width - 6, RowHeight)
            TextRenderer.DrawText(g, d.Day.ToString(), If(isBold, bold, Font), line, fore, TextFormatFlags.Left)
            For Each a As Appointment In AppointmentsOn(d)
                line.Offset(0, RowHeight)
                If line.Bottom > cell.Bottom Then Exit For
                Dim text As Color = Color.Black
                If CalendarInfo.SelectedAppointments.Items.Contains(a) Then
                    g.FillRectangle(SystemBrushes.Highlight, line)
                    text = SystemColors.HighlightText
                End If
                ' An appointment's own appearance contributes only its bold flag here. Text is
                ' black, or the highlight text colour when selected, whatever colours the
                ' appearance holds.
                Dim f As Font = If(a.Appearance.FontData.Bold = DefaultableBoolean.True, bold, Font)
                TextRenderer.DrawText(g, a.Subject, f, line, text, TextFormatFlags.Left Or TextFormatFlags.EndEllipsis)
            Next
        End Sub

    End Class

    ''' <summary>A month of days (the timesheets' small calendar); moved by PerformAction or a click.</summary>
    Public Class UltraMonthViewMulti
        Inherits UltraScheduleControlBase

        Public Sub New()
            ' Only one month is laid out, whereas the Infragistics multi-month view can show
            ' several months at once.
            MonthGrid = True
        End Sub

        Public Event BeforeMonthScroll(sender As Object, e As BeforeMonthScrollEventArgs)

        Friend Overrides Sub OnBeforeMonthScroll(e As BeforeMonthScrollEventArgs)
            RaiseEvent BeforeMonthScroll(Me, e)
        End Sub

        ''' <summary>Moves the active day by a day, week, month or year (never past MaxDate) and shows its month.</summary>
        Public Sub PerformAction(action As MonthViewMultiAction)
            Dim d As Date = CalendarInfo.ActiveDay.Date
            Select Case action
                Case MonthViewMultiAction.PreviousDay : d = d.AddDays(-1)
                Case MonthViewMultiAction.NextDay : d = d.AddDays(1)
                Case MonthViewMultiAction.PreviousWeek : d = d.AddDays(-7)
                Case MonthViewMultiAction.NextWeek : d = d.AddDays(7)
                Case MonthViewMultiAction.PreviousMonth : d = d.AddMonths(-1)
                Case MonthViewMultiAction.NextMonth : d = d.AddMonths(1)
                Case MonthViewMultiAction.PreviousYear : d = d.AddYears(-1)
                Case MonthViewMultiAction.NextYear : d = d.AddYears(1)
            End Select
            If d > CalendarInfo.MaxDate Then Return
            CalendarInfo.ActiveDay = CalendarInfo.GetDay(d, True)
            ShowMonthOf(d)
        End Sub

        ' Designer settings, stored only.
        Public Property BorderStyleDay As UIElementBorderStyle
        Public Property DayDisplayStyle As DayDisplayStyle
        Public Property DayOfWeekCaptionStyle As DayOfWeekCaptionStyle
        Public Property MonthHeaderPadding As Size
        Public Property MonthPopupAppearance As New Appearance()
        Public Property PlaceHoldersVisible As Boolean
        Public Property TrailingDaysVisible As Boolean
        Public Property UseFlatMode As DefaultableBoolean
    End Class

    ''' <summary>A month of days that lists each day's appointments by subject.</summary>
    Public Class UltraMonthViewSingle
        Inherits UltraScheduleControlBase

        Public Sub New()
            MonthGrid = True
            ShowsAppointments = True
        End Sub

        Public Event BeforeAppointmentEdit(sender As Object, e As BeforeAppointmentEditEventArgs)

        ''' <summary>Shows the month of the given date (the flag is accepted and not used).</summary>
        Public Sub ScrollDayIntoView(d As Date, flag As Boolean)
            ShowMonthOf(d)
        End Sub

        ' A double click on an appointment opens it for editing: BeforeAppointmentEdit comes before DoubleClick.
        Protected Overrides Sub OnDoubleClick(e As EventArgs)
            If CalendarInfo.SelectedAppointments.Count > 0 Then
                RaiseEvent BeforeAppointmentEdit(Me, New BeforeAppointmentEditEventArgs(CalendarInfo.SelectedAppointments(0)))
            End If
            MyBase.OnDoubleClick(e)
        End Sub

        ' Designer settings, stored only.
        Public Property ActivityDisplayStyle As ActivityDisplayStyleEnum
        Public Property AppointmentEndTimeVisible As Boolean
        Public Property AutoAppointmentDialog As Boolean
        Public Property BorderStyleDay As UIElementBorderStyle
        Public Property DayDisplayStyle As DayDisplayStyleEnum
        Public Property DayOfWeekHeaderDisplayStyle As DayDisplayStyleEnum
        Public Property ScrollbarVisible As Boolean
        Public Property ShowClickToAddIndicator As DefaultableBoolean
        Public Property TimeDisplayStyle As TimeDisplayStyleEnum
        Public Property WeekendDisplayStyle As WeekendDisplayStyleEnum
        Public Property YearDisplayStyle As YearDisplayStyleEnum
    End Class

End Namespace
