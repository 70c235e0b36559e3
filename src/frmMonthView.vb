''' <summary>
''' Shows the signed-in employee's timesheet month on a schedule control. Loading the form, or
''' pressing the previous or next button, sets the month and year fields and calls wp_ActiveHoliday
''' first, which marks that month's holidays orange on AntiqueWhite with the holiday name in the
''' day's Tag. It then fills odt_alltable with that month's timesheet rows and walks them to bold,
''' recolour and tag each day, and to add a locked appointment showing the hours. The leave checks
''' in that walk test for the orange colour, so the holiday step must come before the query.
''' Double-clicking opens or focuses one shared timesheet form held in ObjectForm, and closing this
''' form clears its own reference there.
''' </summary>
Public Class frmMonthView

    ''' <summary>
    ''' Schema-only table built by wp_DataTable, with an auto-numbered key, a date, an hours string,
    ''' an employee id and a deleted flag.
    ''' </summary>
    Private odt_Date As DataTable
    ''' <summary>
    ''' Date of the first selected appointment, captured when the month view is clicked.
    ''' </summary>
    Private wd_Date As Date

    ''' <summary>
    ''' Created in New and reused for every month: cleared and refilled by Load, btnPrev and
    ''' btnNext.
    ''' </summary>
    Private odt_alltable As DataTable
    ''' <summary>
    ''' Leave type of the row being processed; set to 0 when the column is null, so the "(h)" suffix
    ''' test fails.
    ''' </summary>
    Private wl_LvType As Long
    ''' <summary>
    ''' Year and month currently loaded; both feed wp_ActiveHoliday and the timesheet query's WHERE
    ''' clause.
    ''' </summary>
    Private wl_Year As Long
    Private wi_Month As Integer
    Private odt_LeaveDate As DataTable
    Private wl_ReqLeave As Long
    Private wl_NoOfDays As Long
    Private wl_LeaveType As Long

    ''' <summary>
    ''' Builds odt_Date column by column; each column is added unnamed, then named and typed through
    ''' its new name.
    ''' </summary>
    Private Sub wp_DataTable()

        Try

            odt_Date = New DataTable

            odt_Date.Columns.Add().ColumnName = "TshStaticID"
            odt_Date.Columns("TshStaticID").DataType = GetType(Long)
            ' Making TshStaticID the primary key lets rows be found by key and rejects duplicate
            ' keys; with seed 1 the first added row gets 1 and the next gets 2.
            odt_Date.PrimaryKey = New DataColumn() {odt_Date.Columns("TshStaticID")}
            odt_Date.Columns("TshStaticID").AutoIncrement = True
            odt_Date.Columns("TshStaticID").AutoIncrementSeed = 1

            odt_Date.Columns.Add().ColumnName = "TmDate"
            odt_Date.Columns("TmDate").DataType = GetType(Date)

            odt_Date.Columns.Add().ColumnName = "HoursWorked"
            odt_Date.Columns("HoursWorked").DataType = GetType(String)
            ' An empty string default means a new row's hours are blank rather than DBNull.
            odt_Date.Columns("HoursWorked").DefaultValue = ""

            odt_Date.Columns.Add().ColumnName = "EmpID"
            odt_Date.Columns("EmpID").DataType = GetType(Long)

            odt_Date.Columns.Add().ColumnName = "IsDeleted"
            odt_Date.Columns("IsDeleted").DataType = GetType(Boolean)
            odt_Date.Columns("IsDeleted").DefaultValue = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Refreshes lblDate and lblMonth from the month view's active day; callers must set ActiveDay
    ''' before calling it.
    ''' </summary>
    Private Sub wp_GetMonth()

        Try
            Dim liCount As Integer
            Dim lstr_year As String

            ' CStr turns the active day's Date into the current culture's date text.
            lblDate.Text = CStr(Me.UmvsMonthview.CalendarInfo.ActiveDay.Date)
            lblMonth.Text = Me.UmvsMonthview.CalendarInfo.ActiveDay.Month.ToString

            lstr_year = CStr(Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Year)
            liCount = InStr(1, lblMonth.Text, "-")

            lblMonth.Text = lblMonth.Text.Substring(liCount + 1) & " - " & lstr_year
            ' Final label text is the abbreviated month name, then a space, then the active day's
            ' year; month 3 gives something like "Mar" followed by the year.
            lblMonth.Text = MonthName(Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Month, True) & " " & lstr_year

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Closing goes through frmMonthView_Closing, which drops ObjectForm's reference to this form.
    ''' </summary>
    Private Sub tsbClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles tsbClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Makes the edited appointment's day the active day, so lblDate follows the appointment rather
    ''' than the previously active day.
    ''' </summary>
    Private Sub UmvsMonthview_BeforeAppointmentEdit(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeAppointmentEditEventArgs) Handles UmvsMonthview.BeforeAppointmentEdit
        Try
            Me.UmvsMonthview.CalendarInfo.ActiveDay = e.Appointment.Day
            lblDate.Text = CStr(Me.UmvsMonthview.CalendarInfo.ActiveDay.Date)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' First mirrors the active day into the labels, then overrides them with the first selected
    ''' appointment's day when there is one.
    ''' </summary>
    Private Sub UmvsMonthview_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles UmvsMonthview.Click

        Try

            Dim liCount As Integer
            Dim lstr_year As String

            lblDate.Text = CStr(Me.UmvsMonthview.CalendarInfo.ActiveDay.Date)
            lblMonth.Text = Me.UmvsMonthview.CalendarInfo.ActiveDay.Month.ToString

            lstr_year = CStr(Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Year)
            liCount = InStr(1, lblMonth.Text, "-")

            lblMonth.Text = lblMonth.Text.Substring(liCount + 1) & " - " & lstr_year
            lblMonth.Text = MonthName(Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Month, True) & " " & lstr_year


            ' With no appointment selected, SelectedAppointments(0) throws, and the empty Catch
            ' leaves the labels showing the active day set above.
            wd_Date = Me.UmvsMonthview.CalendarInfo.SelectedAppointments(0).Day.Date
            lblMonth.Text = Me.UmvsMonthview.CalendarInfo.SelectedAppointments(0).Day.Month.ToString

            lstr_year = CStr(Me.UmvsMonthview.CalendarInfo.SelectedAppointments(0).Day.Date.Year)
            liCount = InStr(1, lblMonth.Text, "-")

            lblMonth.Text = lblMonth.Text.Substring(liCount + 1) & " - " & lstr_year
            lblMonth.Text = MonthName(wd_Date.Month, True) & " " & lstr_year
            lblDate.Text = CStr(wd_Date)

        Catch ex As Exception
        End Try

    End Sub

    ''' <summary>
    ''' Keeps a single timesheet form in ObjectForm.objfrmTimeSheet: it is created only when that
    ''' reference is Nothing, and otherwise the open one is focused as it is.
    ''' </summary>
    Private Sub UmvsMonthview_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles UmvsMonthview.DoubleClick
        Try
            If IsNothing(ObjectForm.objfrmTimeSheet) = True Then
                ObjectForm.objfrmTimeSheet = New frmTimeSheet

                ObjectForm.objfrmTimeSheet.MdiParent = BasCommon.ow_Main
                ' LoadForm and LoadDailyTimesheet are set before Show because Show raises the new
                ' form's Load, which can then read them.
                ObjectForm.objfrmTimeSheet.LoadForm = frmTimeSheet.eLoadType.FromMonthView
                ObjectForm.objfrmTimeSheet.LoadDailyTimesheet = 1

                ObjectForm.objfrmTimeSheet.Show()

            Else

                ObjectForm.objfrmTimeSheet.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the month before the one shown; its steps match btnNext and Load apart from the month
    ''' offset.
    ''' </summary>
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click

        Dim ActiveDay As Date
        Dim FirstDay As Date
        Dim Li_Count As Integer = -1
        Dim li_DateStart As Integer = 1
        Dim appearance1 As New Infragistics.Win.Appearance
        Dim li_MonthDate As Date

        Try
            ' The base date comes from uciMonthView's active day, while the scrolling and
            ' reloading below act on UmvsMonthview.
            ActiveDay = Me.uciMonthView.ActiveDay.Date
            li_MonthDate = ActiveDay.AddMonths(Li_Count)
            ' Moves by Li_Count months and pins the day to the 1st. AddMonths clamps first, so the
            ' 31st of month 3 minus one month gives the last day of month 2, which then becomes
            ' the 1st of month 2.
            li_MonthDate = New Date(li_MonthDate.Year, li_MonthDate.Month, li_DateStart)

            Me.UmvsMonthview.ScrollDayIntoView(li_MonthDate, True)

            ' GetDay with True yields a Day object for the date, which becomes the active day that
            ' wp_GetMonth and the year and month reads below depend on.
            Me.UmvsMonthview.CalendarInfo.ActiveDay = Me.UmvsMonthview.CalendarInfo.GetDay((li_MonthDate), True)
            Call wp_GetMonth()

            ' Clearing the rows and the appointments keeps the last month's hours out of this
            ' month; DataTable.Clear removes rows but keeps the columns for the refill.
            odt_alltable.Clear()
            Me.UmvsMonthview.CalendarInfo.Appointments.Clear()
            wl_Year = Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Year

            wi_Month = Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Month

            ' Must run before the row loop, because the loop recognises holidays only by the
            ' orange fore colour this call sets.
            wp_ActiveHoliday(wi_Month, wl_Year)

            ' The inner query left-joins each timesheet row to its own Leave and, through
            ' RequestLeave, to a second Leave aliased l. It passes the leave id, IncludeHoliday
            ' flag and name through ClsFieldParser.FieldIsNull with the other source as second
            ' argument. The outer query applies FieldIsNull with '0' to lvid, lvIncludeHoliday and
            ' lvname. Rows are limited to wi_Month, wl_Year and ObjectForm.gl_EmpID, ordered by
            ' date.
            Call clsDataStore.Access.FillStatement("SELECT tmdate," & ClsFieldParser.FieldIsNull("lvid", "'0'") & " as lvID, " & ClsFieldParser.FieldIsNull("lvIncludeHoliday", "'0'") & " as lvIncludeHoliday ,tmStatus_SyscID,stmID ,lvType_SyscID,tmNoOfHours, " & ClsFieldParser.FieldIsNull("lvname", "'0'") & "as lvname FROM (SELECT Timesheet.tmdate," & ClsFieldParser.FieldIsNull("RequestLeave.lvID", "Leave.lvID") & "as lvid , " & ClsFieldParser.FieldIsNull("l.lvIncludeHoliday", "leave.lvIncludeHoliday") & "as lvIncludeHoliday ,Timesheet.tmStatus_SyscID,Timesheet.stmID ,Timesheet.lvType_SyscID,tmNoOfHours," & ClsFieldParser.FieldIsNull("l.lvname", "leave.lvname") & "as lvname FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID)  LEFT JOIN Leave as l On RequestLeave.lvID = l.lvID  WHERE Month(TmDate)=" & wi_Month & " AND Timesheet.empID=" & ObjectForm.gl_EmpID & " AND Year(TmDate)=" & wl_Year & ")A ORDER By TmDate", odt_alltable)
            ' There is one pass per timesheet row, so a date with several rows is styled several
            ' times and the last row's Tag and colours stand.
            For Each orw_row As DataRow In odt_alltable.Rows
                ' The same Appearance object is shared by every matched day, so all days with a
                ' timesheet row show bold text.
                appearance1.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

                FirstDay = CDate(orw_row.Item("TmDate"))
                Me.UltraCalendarLook2.DaysOfYearLook(FirstDay).Appearance = appearance1

                If Not IsDBNull(orw_row.Item("lvType_SyscID")) Then
                    wl_LvType = CLng((orw_row.Item("lvType_SyscID")))
                Else
                    wl_LvType = 0
                End If

                ' A holiday (orange) counts as leave only when the leave includes holidays and
                ' lvID is above 0; VB's And evaluates all three tests. The day then turns green on
                ' white and its Tag changes from the holiday name to the leave name.
                If Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Appearance.ForeColor = Color.Orange And orw_row.Item("lvIncludeHoliday") = True And orw_row.Item("lvID") > 0 Then    'onholiday

                    Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Appearance.ForeColor = Color.Green
                    Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Appearance.BackColor = Color.White
                    ' When lvType_SyscID is 7, "(h)" is appended to the leave name in the Tag.
                    If wl_LvType = 7 Then
                        Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Tag = orw_row.Item("lvname") & "(h)"
                    Else
                        Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Tag = orw_row.Item("lvname")
                    End If

                ElseIf Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Appearance.ForeColor <> Color.Orange And orw_row.Item("lvID") > 0 Then

                    Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Appearance.ForeColor = Color.Green

                    If wl_LvType = 7 Then
                        Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Tag = orw_row.Item("lvname") & "(h)"
                    Else
                        Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Tag = orw_row.Item("lvname")
                    End If
                End If

                ' The Rejected check needs stmID to be present. It runs after the leave colouring,
                ' so red overrides green or orange for that day.
                If Not IsDBNull(orw_row.Item("stmID")) Then
                    If orw_row.Item("tmStatus_SyscID") = eSysChild.Rejected Then
                        Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("tmDate")), True).Appearance.ForeColor = Color.Red
                    End If
                End If

                ' Null or zero hours add no appointment, so such days show only the bold and
                ' colour styling.
                If Not IsDBNull(orw_row.Item("tmNoOfHours")) Then
                    If orw_row.Item("tmNoOfHours") <> 0 Then
                        ' Rounds to 2 places and writes the value back into the row, so 7.456
                        ' becomes 7.46 and the appointment reads "7.46 Hrs ".
                        orw_row.Item("tmNoOfHours") = Math.Round(CDbl(orw_row.Item("tmNoOfHours")), 2)
                        Me.UmvsMonthview.CalendarInfo.Appointments.Add(FirstDay, orw_row.Item("tmNoOfHours") & " Hrs ").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                        ' The appointment added on the line above is the last in the collection,
                        ' and it is locked.
                        Me.UmvsMonthview.CalendarInfo.Appointments(Me.UmvsMonthview.CalendarInfo.Appointments.Count - 1).Locked = True
                    End If
                End If
            Next orw_row

            ' An empty month resets the DaysOfYearLook of the month view's CalendarLook instead of
            ' styling any days.
            If odt_alltable.Rows.Count = 0 Then
                Me.UmvsMonthview.CalendarLook.DaysOfYearLook.Reset()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the month after the one shown, using the same steps as btnPrev with Li_Count set to 1.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        Dim ActiveDay As Date
        Dim Li_Count As Integer = 1
        Dim FirstDay As Date
        Dim li_DateStart As Integer = 1
        Dim appearance1 As New Infragistics.Win.Appearance
        Dim li_MonthDate As Date

        Try
            ActiveDay = Me.uciMonthView.ActiveDay.Date
            ' Adding one month and pinning to the 1st means the 31st of month 1 becomes the 1st of
            ' month 2, with no day overflow.
            li_MonthDate = ActiveDay.AddMonths(Li_Count)
            li_MonthDate = New Date(li_MonthDate.Year, li_MonthDate.Month, li_DateStart)

            Me.UmvsMonthview.ScrollDayIntoView(li_MonthDate, True)

            Me.UmvsMonthview.CalendarInfo.ActiveDay = Me.UmvsMonthview.CalendarInfo.GetDay((li_MonthDate), True)
            Call wp_GetMonth()

            Me.UmvsMonthview.CalendarInfo.Appointments.Clear()
            odt_alltable.Clear()
            wl_Year = Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Year
            wi_Month = Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Month

            ' Holidays are coloured before the timesheet query so the loop's orange tests can see
            ' them.
            wp_ActiveHoliday(wi_Month, wl_Year)
            Call clsDataStore.Access.FillStatement("SELECT tmdate," & ClsFieldParser.FieldIsNull("lvid", "'0'") & " as lvID, " & ClsFieldParser.FieldIsNull("lvIncludeHoliday", "'0'") & " as lvIncludeHoliday ,tmStatus_SyscID,stmID ,lvType_SyscID,tmNoOfHours, " & ClsFieldParser.FieldIsNull("lvname", "'0'") & "as lvname FROM (SELECT Timesheet.tmdate," & ClsFieldParser.FieldIsNull("RequestLeave.lvID", "Leave.lvID") & "as lvid , " & ClsFieldParser.FieldIsNull("l.lvIncludeHoliday", "leave.lvIncludeHoliday") & "as lvIncludeHoliday ,Timesheet.tmStatus_SyscID,Timesheet.stmID ,Timesheet.lvType_SyscID,tmNoOfHours," & ClsFieldParser.FieldIsNull("l.lvname", "leave.lvname") & "as lvname FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID)  LEFT JOIN Leave as l On RequestLeave.lvID = l.lvID  WHERE Month(TmDate)=" & wi_Month & " AND Timesheet.empID=" & ObjectForm.gl_EmpID & " AND Year(TmDate)=" & wl_Year & ")A ORDER By TmDate", odt_alltable)
            For Each orw_row As DataRow In odt_alltable.Rows
                appearance1.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

                FirstDay = CDate(orw_row.Item("TmDate"))
                Me.UltraCalendarLook2.DaysOfYearLook(FirstDay).Appearance = appearance1

                If Not IsDBNull(orw_row.Item("lvType_SyscID")) Then
                    wl_LvType = CLng((orw_row.Item("lvType_SyscID")))
                Else
                    wl_LvType = 0
                End If

                If Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Appearance.ForeColor = Color.Orange And orw_row.Item("lvIncludeHoliday") = True And orw_row.Item("lvID") > 0 Then    'onholiday

                    Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Appearance.ForeColor = Color.Green
                    Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Appearance.BackColor = Color.White
                    If wl_LvType = 7 Then
                        Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Tag = orw_row.Item("lvname") & "(h)"
                    Else
                        Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Tag = orw_row.Item("lvname")
                    End If

                ElseIf Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Appearance.ForeColor <> Color.Orange And orw_row.Item("lvID") > 0 Then

                    Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Appearance.ForeColor = Color.Green

                    If wl_LvType = 7 Then
                        Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Tag = orw_row.Item("lvname") & "(h)"
                    Else
                        Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Tag = orw_row.Item("lvname")
                    End If
                End If

                If Not IsDBNull(orw_row.Item("stmID")) Then
                    If orw_row.Item("tmStatus_SyscID") = eSysChild.Rejected Then
                        Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("tmDate")), True).Appearance.ForeColor = Color.Red
                    End If
                End If

                If Not IsDBNull(orw_row.Item("tmNoOfHours")) Then
                    If orw_row.Item("tmNoOfHours") <> 0 Then
                        orw_row.Item("tmNoOfHours") = Math.Round(CDbl(orw_row.Item("tmNoOfHours")), 2)
                        Me.UmvsMonthview.CalendarInfo.Appointments.Add(FirstDay, orw_row.Item("tmNoOfHours") & " Hrs ").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                        Me.UmvsMonthview.CalendarInfo.Appointments(Me.UmvsMonthview.CalendarInfo.Appointments.Count - 1).Locked = True
                    End If
                End If
            Next orw_row

            If odt_alltable.Rows.Count = 0 Then
                Me.UmvsMonthview.CalendarLook.DaysOfYearLook.Reset()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Shows the month the month view starts on, using the same holiday, query and styling steps as
    ''' the month buttons, then fills the labels and title.
    ''' </summary>
    Private Sub frmMonthView_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim FirstDay As Date

        ' The wait cursor is set before Try and restored after End Try, so it returns to the arrow
        ' even when an error is shown.
        Me.Cursor = Cursors.WaitCursor
        Dim appearance1 As New Infragistics.Win.Appearance

        Try
            Me.Icon = My.Resources.GalbetiaLogo

            ' Relies on New having created odt_alltable; Clear on a table that was never created
            ' would throw.
            odt_alltable.Clear()
            wl_Year = Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Year
            wi_Month = Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Month

            wp_ActiveHoliday(wi_Month, wl_Year)
            Call clsDataStore.Access.FillStatement("SELECT tmdate," & ClsFieldParser.FieldIsNull("lvid", "'0'") & " as lvID, " & ClsFieldParser.FieldIsNull("lvIncludeHoliday", "'0'") & " as lvIncludeHoliday ,tmStatus_SyscID,stmID ,lvType_SyscID,tmNoOfHours, " & ClsFieldParser.FieldIsNull("lvname", "'0'") & "as lvname FROM (SELECT Timesheet.tmdate," & ClsFieldParser.FieldIsNull("RequestLeave.lvID", "Leave.lvID") & "as lvid , " & ClsFieldParser.FieldIsNull("l.lvIncludeHoliday", "leave.lvIncludeHoliday") & "as lvIncludeHoliday ,Timesheet.tmStatus_SyscID,Timesheet.stmID ,Timesheet.lvType_SyscID,tmNoOfHours," & ClsFieldParser.FieldIsNull("l.lvname", "leave.lvname") & "as lvname FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID)  LEFT JOIN Leave as l On RequestLeave.lvID = l.lvID  WHERE Month(TmDate)=" & wi_Month & " AND Timesheet.empID=" & ObjectForm.gl_EmpID & " AND Year(TmDate)=" & wl_Year & ")A ORDER By TmDate", odt_alltable)
            For Each orw_row As DataRow In odt_alltable.Rows
                appearance1.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

                FirstDay = CDate(orw_row.Item("TmDate"))
                Me.UltraCalendarLook2.DaysOfYearLook(FirstDay).Appearance = appearance1

                If Not IsDBNull(orw_row.Item("lvType_SyscID")) Then
                    wl_LvType = CLng((orw_row.Item("lvType_SyscID")))
                Else
                    wl_LvType = 0
                End If

                If Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Appearance.ForeColor = Color.Orange And orw_row.Item("lvIncludeHoliday") = True And orw_row.Item("lvID") > 0 Then    'onholiday

                    Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Appearance.ForeColor = Color.Green
                    Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Appearance.BackColor = Color.White
                    If wl_LvType = 7 Then
                        Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Tag = orw_row.Item("lvname") & "(h)"
                    Else
                        Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Tag = orw_row.Item("lvname")
                    End If

                ElseIf Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Appearance.ForeColor <> Color.Orange And orw_row.Item("lvID") > 0 Then

                    Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Appearance.ForeColor = Color.Green

                    If wl_LvType = 7 Then
                        Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Tag = orw_row.Item("lvname") & "(h)"
                    Else
                        Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("TmDate")), True).Tag = orw_row.Item("lvname")
                    End If

                End If

                If Not IsDBNull(orw_row.Item("stmID")) Then
                    If orw_row.Item("tmStatus_SyscID") = eSysChild.Rejected Then
                        Me.UltraCalendarLook2.GetDayLook(CDate(orw_row.Item("tmDate")), True).Appearance.ForeColor = Color.Red
                    End If
                End If

                If Not IsDBNull(orw_row.Item("tmNoOfHours")) Then
                    If orw_row.Item("tmNoOfHours") <> 0 Then
                        orw_row.Item("tmNoOfHours") = Math.Round(CDbl(orw_row.Item("tmNoOfHours")), 2)
                        Me.UmvsMonthview.CalendarInfo.Appointments.Add(FirstDay, orw_row.Item("tmNoOfHours") & " Hrs ").Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                        Me.UmvsMonthview.CalendarInfo.Appointments(Me.UmvsMonthview.CalendarInfo.Appointments.Count - 1).Locked = True
                    End If
                End If
            Next orw_row

            If odt_alltable.Rows.Count = 0 Then
                Me.UmvsMonthview.CalendarLook.DaysOfYearLook.Reset()
            End If

            lblMonth.Text = Me.UmvsMonthview.CalendarInfo.ActiveDay.Month.ToString

            ' The year in lblMonth comes from the system clock's current year, not from the active
            ' day.
            Dim lstr_year As String = CStr(System.DateTime.Now.Year)
            Dim liCount As Integer = InStr(1, Me.lblMonth.Text, "-")

            lblMonth.Text = Me.lblMonth.Text.Substring(liCount + 1) & " - " & lstr_year
            ' Overwrites the label with the abbreviated month name and the current year.
            lblMonth.Text = MonthName(Me.UmvsMonthview.CalendarInfo.ActiveDay.Date.Month, True) & " " & lstr_year


            lblDate.Text = CStr(Me.UmvsMonthview.CalendarInfo.ActiveDay.Date)
            ' Sets the toolbar title after the calendar has been filled.
            wp_SetIcon()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Puts a two-line title on the toolbar; its error box uses sg_ReleaseDate as the caption
    ''' instead of the fixed caption used elsewhere.
    ''' </summary>
    Private Sub wp_SetIcon()
        Try
            tsptitle.Text = "My" & vbNewLine & "Monthview"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, sg_ReleaseDate)
        End Try
    End Sub

    ''' <summary>
    ''' Clears ObjectForm.objfrmMonthview so it no longer points at this closing form.
    ''' </summary>
    Private Sub frmMonthView_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing

        Try
            ObjectForm.objfrmMonthview = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The filled arrow image shows while the pointer is over the previous button; MouseLeave puts
    ''' the plain image back.
    ''' </summary>
    Private Sub btnPrev_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrev.MouseHover
        Try
            btnPrev.BackgroundImage = My.Resources.left2022w16Fill
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnPrev_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnPrev.MouseLeave
        Try
            btnPrev.BackgroundImage = My.Resources.left2022w16
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The same hover swap as the previous button, using the right-arrow images.
    ''' </summary>
    Private Sub btnNext_MouseHover(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseHover
        Try
            btnNext.BackgroundImage = My.Resources.Right2022w16Fill
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnNext_MouseLeave(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        Try
            btnNext.BackgroundImage = My.Resources.Right2022w16
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Colours each holiday in the given month and year orange on AntiqueWhite and stores its name
    ''' in the day's Tag, for the row loops to test and overwrite.
    ''' </summary>
    Private Sub wp_ActiveHoliday(ByVal Mnth As Integer, ByVal year As Long)
        Dim lstr_ActiveHoliday As String
        Dim dr As DataRow
        ' A new table per call keeps holidays from earlier months out of this lookup.
        Dim dtHoliday As New DataTable

        Try
            ' The Trial edition takes every active holiday list's dates. Other editions take only
            ' the holiday list linked to the current employee through Employee.hlID, with no
            ' active filter.
            If lg_Edition = eEdition.Trial Then
                lstr_ActiveHoliday = "SELECT hllDate,hllName FROM HolidayList " & _
                                            " LEFT JOIN Holiday ON Holiday.hlID = HolidayList.hlID" & _
                                            " WHERE hlIsActive = " & ClsValueParser.BooleanValue(True) & _
                                            " AND MONTH(hllDate) = " & Mnth & " AND Year(hllDate)=" & year
            Else
                lstr_ActiveHoliday = "SELECT hllDate,hllName FROM (HolidayList " & _
                                            " LEFT JOIN Holiday ON Holiday.hlID = HolidayList.hlID)" & _
                                            " LEFT JOIN Employee ON Holiday.hlID = Employee.hlID " & _
                                            " WHERE MONTH(hllDate) = " & Mnth & " AND Year(hllDate)=" & year & _
                                            " AND empID = " & ObjectForm.gl_EmpID
            End If
            Call clsDataStore.Access.FillStatement(lstr_ActiveHoliday, dtHoliday)
            For Each dr In dtHoliday.Rows
                ' GetDayLook with True yields a look for the holiday date, so its colours and Tag
                ' can be set even if the day had none before.
                UltraCalendarLook2.GetDayLook(CDate(dr.Item("HllDate")), True).Appearance.ForeColor = Color.Orange
                UltraCalendarLook2.GetDayLook(CDate(dr.Item("HllDate")), True).Appearance.BackColor = Color.AntiqueWhite
                UltraCalendarLook2.GetDayLook(CDate(dr.Item("HllDate")), True).Tag = dr.Item("hllName")
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Creates both tables before InitializeComponent, so Load's call to Clear on odt_alltable has
    ''' a table to work on.
    ''' </summary>
    Public Sub New()

        MyBase.New()

        odt_alltable = New DataTable
        odt_LeaveDate = New DataTable

        ' This call is required by the Windows Form Designer.
        InitializeComponent()
        ' Gives the toolbar the program's own renderer once the designer has created it.
        Me.TlStrip.Renderer = New ClsToolbarRenderer
    End Sub

    Private Sub btnMVclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

End Class
