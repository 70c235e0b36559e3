' Shows a reporting manager a month calendar for one of their employees, with daily worked hours
' and with days coloured by holiday, leave and rejected-timesheet status. Load builds the employee
' tree and the hours table. Picking a node sets wl_EmpID, draws the hours through wp_Fill, then
' paints holidays through wp_ActiveHoliday, then leave and rejections. Prev/Next move to day 1 of
' the adjacent month and repeat the same undo, requery and repaint sequence. odt_alltable and
' odt_Holiday keep the rows last painted so the next refresh can find those days and undo their
' colours; holidays must be painted before leave, because the leave rules test for the orange
' holiday colour.
Option Strict Off
Option Explicit On

Partial Public Class frmRMMonthview
    Implements IMaster
    ''' <summary>
    ''' Employee whose calendar is shown, taken from the selected node's Tag. It keeps its default
    ''' of 0 until a node is picked, and Prev/Next still query with that value.
    ''' </summary>
    Dim wl_EmpID As Long
    Dim wl_PMID As Long
    ''' <summary>
    ''' Timesheet and leave rows of the displayed month. They are kept after painting so the next
    ''' refresh can find the days it coloured green or red and reset them.
    ''' </summary>
    Dim odt_alltable As New DataTable
    ''' <summary>
    ''' Holiday rows of the displayed month, kept for the same reason, so orange holiday days can be
    ''' reset on the next refresh.
    ''' </summary>
    Dim odt_Holiday As New DataTable
    ''' <summary>
    ''' Leave type of the row being painted; it is set to 0 when the row's lvType_SyscID is null.
    ''' </summary>
    Dim wl_LvType As Long
    ''' <summary>
    ''' Year and month of the active day. They are read just before each holiday and timesheet query
    ''' and used as that query's filter.
    ''' </summary>
    Dim wl_Year As Long
    Dim wi_Month As Integer
    ''' <summary>
    ''' Hours-per-date table. It is created with its schema by wp_DataTable during Load, so wp_Fill
    ''' depends on Load having run first.
    ''' </summary>
    Dim odt_Date As DataTable
    ''' <summary>
    ''' Passed with module number 42 to modLogin.gp_CheckModuleRights in wp_CheckRightsOnLoad.
    ''' </summary>
    Dim wb_Export As Boolean

#Region "IMaster Properties"

    Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid

    End Function

    Sub wp_Add() Implements IMaster.wp_Add
    End Sub

    Sub wp_Clear() Implements IMaster.wp_Clear
    End Sub

    Sub wp_Delete() Implements IMaster.wp_Delete
    End Sub

    Sub wp_Edit() Implements IMaster.wp_Edit
    End Sub

    ''' <summary>
    ''' Draws one locked, bold appointment per date showing that date's summed hours for wl_EmpID.
    ''' The query has no month filter, so every date with hours is drawn at once, and Prev/Next
    ''' don't need to call this again. It also refreshes lblMonth from the active day.
    ''' </summary>
    Sub wp_Fill() Implements IMaster.wp_Fill
        Dim Dr As DataRow
        Dim dtmDate As Date
        Dim Appt As Infragistics.Win.UltraWinSchedule.Appointment
        Dim wl_clrAppointmentColor As New Infragistics.Win.Appearance
        Dim wpt_query As String = ""

        Try
            '=============================
            'Removing all records from Date DataTable
            odt_Date.Clear()

            'Clear the month view appointments when changing users
            UmvsMonthview.CalendarInfo.Appointments.Clear()

            ' Grouping also by tsIncludeInWrkHrs, then keeping only rows where it is true, means
            ' only hours of included tasks are summed. A date whose details all belong to excluded
            ' tasks, or that has no details at all (null task through the LEFT JOIN), drops out of
            ' the result.
            wpt_query = "SELECT Timesheet.tmDate, Sum(TimeSheetDetail.tmdNoOfHours) AS [HoursWorked], Timesheet.empID " & _
            " FROM (Timesheet  LEFT JOIN TimeSheetDetail ON Timesheet.tmID = TimeSheetDetail.tmID)  LEFT JOIN Task ON TimeSheetDetail.tsID = Task.tsID " & _
            " GROUP BY Timesheet.tmDate, Task.tsIncludeInWrkHrs, Timesheet.empID " & _
           " HAVING Timesheet.empID = " & wl_EmpID & " AND Task.tsIncludeInWrkHrs = " & ClsValueParser.BooleanValue(True)

            ' The query's aliases tmDate, HoursWorked and empID fill the TmDate, HoursWorked and
            ' EmpID columns defined in wp_DataTable. The TshStaticID key fills itself by
            ' auto-increment.
            clsDataStore.Access.FillStatement(wpt_query, odt_Date)

            For Each Dr In odt_Date.Rows
                dtmDate = CType(Dr("TmDate"), Date)

                ' A null sum leaves the date with no appointment.
                If IsDBNull(Dr("HoursWorked")) Then
                Else
                    ' HoursWorked is a String column, so the value is read as a Double, rounded to
                    ' 2 places and stored back as text. For example, 7.456 becomes "7.46", and the
                    ' appointment subject becomes "7.46 Hrs ".
                    Dr("HoursWorked") = Math.Round(CType(Dr("HoursWorked"), Double), 2)
                    Appt = UmvsMonthview.CalendarInfo.Appointments.Add(dtmDate, Dr("HoursWorked") & " Hrs ")
                    Appt.Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

                    ' The item at Count - 1 is the appointment just added. Locking it keeps the
                    ' user from moving or editing the hours shown.
                    UmvsMonthview.CalendarInfo.Appointments.Item(UmvsMonthview.CalendarInfo.Appointments.Count - 1).Locked = True
                End If

            Next
            wpt_query = Nothing

            lblMonth.Text = UmvsMonthview.CalendarInfo.ActiveDay.Month.ToString
            Dim dtmCurrentDate As Date = UmvsMonthview.CalendarInfo.ActiveDay.Date
            Dim wpt_Year As String = dtmCurrentDate.Year
            Dim wi_Char As Integer = InStr(1, lblMonth.Text, "-")
            lblMonth.Text = lblMonth.Text.Substring(wi_Char + 1) & " - " & wpt_Year
            ' Only this last assignment stays on the label; the lines before it are overwritten.
            ' The year here is taken from the active day.
            lblMonth.Text = MonthName(UmvsMonthview.CalendarInfo.ActiveDay.Date.Month, True) & " " & wpt_Year

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            Dr = Nothing
        End Try


    End Sub

    Sub wp_Retrieve() Implements IMaster.wp_Retrieve

    End Sub
#End Region

    ''' <summary>
    ''' Drops the shared reference held in ObjectForm.objfrmRMMonthview once this form closes.
    ''' </summary>
    Private Sub frmRMMonthview_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ObjectForm.objfrmRMMonthview = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' The order matters. The tree must exist before Nodes(0) is expanded, and wp_DataTable must
    ''' build odt_Date before any node selection reaches wp_Fill. If the tree fails to get its root,
    ''' the Nodes(0) call throws and the message box is shown.
    ''' </summary>
    Private Sub frmRMMonthview_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            wp_CheckRightsOnLoad()
            wp_CreateTreeView()
            wp_DataTable()

            tvRMMonthview.Nodes(0).Expand()
            wp_SetIcon()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        ' Placed after the Try, so the cursor goes back to the arrow even when the catch has shown
        ' an error.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Sets the two-line title text of tsptitle.
    ''' </summary>
    Private Sub wp_SetIcon()
        Try
            tsptitle.Text = "Reporting Manager" & vbNewLine & "Monthview"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, sg_ReleaseDate)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Repaints the calendar for the selected employee. It resets the colours left by the previous
    ''' selection, clears the kept tables, draws the hours, paints holidays, and then paints leave
    ''' and rejections for the active month. The root node's Tag is 0, which is numeric, so
    ''' selecting the root also runs the queries, with employee 0.
    ''' </summary>
    Private Sub tvRMMonthview_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvRMMonthview.AfterSelect

        Me.Cursor = Cursors.WaitCursor
        Dim Weekat As New Infragistics.Win.Appearance
        Dim wpt_query As String
        Dim wdt_date As DateTime
        Dim dr As DataRow

        Try
            ' These reset loops work from the previous employee's rows, so they must run before
            ' the tables are cleared. Only days still showing a marker colour go back to DarkGray.
            ' Red days also lose their Tag and holiday back colour.
            For Each dr In odt_alltable.Rows
                If UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.ForeColor = Color.Green Then
                    UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.ForeColor = Color.DarkGray
                    UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Tag = ""
                End If
                If UltraCalendarLook2.GetDayLook(CType(dr("tmDate"), Date), True).Appearance.ForeColor = Color.Red Then
                    UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.ForeColor = Color.DarkGray
                    UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.BackColor = Color.White
                    UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Tag = ""
                End If
            Next

            ' A holiday day that leave turned green already got a white back colour in the leave
            ' loop. The green reset above is therefore enough for it, and this loop only handles
            ' days still orange.
            For Each dr In odt_Holiday.Rows
                If UltraCalendarLook2.GetDayLook(CType(dr("hllDate"), Date), True).Appearance.ForeColor = Color.Orange Then
                    UltraCalendarLook2.GetDayLook(CType(dr("hllDate"), Date), True).Appearance.ForeColor = Color.DarkGray
                    UltraCalendarLook2.GetDayLook(CType(dr("hllDate"), Date), True).Appearance.BackColor = Color.White
                    UltraCalendarLook2.GetDayLook(CType(dr("hllDate"), Date), True).Tag = ""
                End If
            Next

            ' The tables are emptied only after both reset loops, because those loops need the
            ' previous rows to find the coloured days.
            odt_Holiday.Clear()
            odt_alltable.Clear()

            If IsNumeric(e.Node.Tag) Then
                wl_EmpID = CType(e.Node.Tag, Long)
                wp_Fill()
                odt_alltable.Clear()

                ' The month and year are taken from the active day, which is unchanged here, so
                ' the same month stays in view for the new employee.
                wl_Year = UmvsMonthview.CalendarInfo.ActiveDay.Date.Year
                wi_Month = UmvsMonthview.CalendarInfo.ActiveDay.Date.Month
                ' Holidays must be painted before the loop below, which checks for Orange to see
                ' whether a leave day falls on a holiday.
                wp_ActiveHoliday(wi_Month, wl_Year)

                'Include the hidden/deleted Timesheet/Leave records to indicate that the record has been treated/rejected.
                wpt_query = "SELECT tmdate," & ClsFieldParser.FieldIsNull("lvid", "'0'") & " as lvID, " & _
                ClsFieldParser.FieldIsNull("lvIncludeHoliday", "'0'") & " as lvIncludeHoliday ,tmStatus_SyscID,stmID ,lvType_SyscID, " & _
                ClsFieldParser.FieldIsNull("lvname", "'0'") & "as lvname" & _
                " FROM (SELECT Timesheet.tmdate," & ClsFieldParser.FieldIsNull("RequestLeave.lvID", "Leave.lvID") & "as lvid , " & _
                ClsFieldParser.FieldIsNull("l.lvIncludeHoliday", "leave.lvIncludeHoliday") & "as lvIncludeHoliday " & _
                ",Timesheet.tmStatus_SyscID,Timesheet.stmID ,Timesheet.lvType_SyscID," & _
                ClsFieldParser.FieldIsNull("l.lvname", "leave.lvname") & "as lvname" & _
                " FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID) " & _
                " LEFT JOIN Leave as l On RequestLeave.lvID = l.lvID " & _
                " WHERE Month(TmDate)=" & wi_Month & _
                " AND Timesheet.empID=" & wl_EmpID & " AND Year(TmDate)=" & wl_Year & ")A ORDER By TmDate"

                ' The inner query joins each timesheet row of the month to Leave twice: directly
                ' through Timesheet.lvID, and as l through the RequestLeave row. Each FieldIsNull
                ' call combines the two columns of one pair, and the outer query combines the
                ' result with '0'. Rows ordered by TmDate are filled into odt_alltable.
                clsDataStore.Access.FillStatement(wpt_query, odt_alltable)

                ' Clears the per-date looks set for the previous employee, so that only this
                ' employee's timesheet days end up bold.
                UltraCalendarLook2.DaysOfYearLook.Reset()
                For Each dr In odt_alltable.Rows

                    ' One shared Appearance object is assigned to every date that has a row, so
                    ' all of those days get the same bold font.
                    Weekat.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    wdt_date = CType(dr("TmDate"), Date)
                    UltraCalendarLook2.DaysOfYearLook(wdt_date).Appearance = Weekat
                    If IsDBNull(dr("lvType_SyscID")) = False Then
                        wl_LvType = dr("lvType_SyscID")
                    Else
                        wl_LvType = 0
                    End If
                    ' A day painted orange by wp_ActiveHoliday turns green only if its leave has
                    ' lvIncludeHoliday set and lvID is above 0. For example, a holiday with leave
                    ' whose lvIncludeHoliday is false matches neither this branch nor the one
                    ' below, so it stays orange and keeps the holiday name as its Tag. A row whose
                    ' lvID came back as '0' gets no leave colour.
                    If UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.ForeColor = Color.Orange And dr("lvIncludeHoliday") = True And dr("lvID") > 0 Then
                        UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.ForeColor = Color.Green
                        UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.BackColor = Color.White
                        ' When lvType_SyscID equals 7, the leave name in the Tag gets the suffix
                        ' "(h)".
                        If wl_LvType = 7 Then
                            UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Tag = dr("lvname") & "(h)"
                        Else
                            UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Tag = dr("lvname")
                        End If
                    Else
                        ' On a non-holiday day, any leave with lvID above 0 turns the text green.
                        ' The back colour is left as it was.
                        If UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.ForeColor <> Color.Orange And dr("lvID") > 0 Then
                            UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.ForeColor = Color.Green
                            If wl_LvType = 7 Then
                                UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Tag = dr("lvname") & "(h)"
                            Else
                                UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Tag = dr("lvname")
                            End If
                        End If
                    End If

                    ' A row with a non-null stmID and Rejected status turns red, whatever colour
                    ' the steps above chose. The reset loops later return red days to DarkGray on
                    ' White.
                    If IsDBNull(dr("stmID")) = False Then
                        If dr("tmStatus_SyscID") = eSysChild.Rejected Then
                            UltraCalendarLook2.GetDayLook(CType(dr("tmDate"), Date), True).Appearance.ForeColor = Color.Red
                        End If
                    End If
                Next

                ' With no rows for the month, the per-date looks are reset once more so that no
                ' day stays bold.
                If odt_alltable.Rows.Count = 0 Then
                    UltraCalendarLook2.DaysOfYearLook.Reset()
                End If
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Moves the view to day 1 of the previous month, then runs the same reset, requery and repaint
    ''' steps as AfterSelect for wl_EmpID. wp_Fill is not called because its appointments already
    ''' cover every date. Unlike AfterSelect, DaysOfYearLook is not reset before painting.
    ''' </summary>
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        Me.Cursor = Cursors.WaitCursor
        Dim intVal As Integer = -1
        Dim intDay As Integer = 1
        Dim Weekat As New Infragistics.Win.Appearance
        Dim wdt_date As DateTime
        Dim wpt_query As String
        Dim dr As DataRow

        Try
            ' The starting date is read from uciMonthView.ActiveDay, while the new active day is
            ' set on UmvsMonthview.CalendarInfo.
            Dim dt As Date = uciMonthView.ActiveDay.Date
            Dim dtnew As Date = dt.AddMonths(intVal)
            ' The date is rebuilt as day 1 of the target month. For example, 31 Mar minus one
            ' month clamps to 28 or 29 Feb, then becomes 1 Feb.
            dtnew = New Date(dtnew.Year, dtnew.Month, intDay)
            ' The month is scrolled into view before the active day changes, and the label and
            ' queries below read that new active day.
            UmvsMonthview.ScrollDayIntoView(dtnew, True)
            UmvsMonthview.CalendarInfo.ActiveDay = UmvsMonthview.CalendarInfo.GetDay(dtnew, True)

            ' Updates lblMonth to the new month before the repaint.
            wp_GetMonth()
            For Each dr In odt_alltable.Rows
                If UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.ForeColor = Color.Green Then
                    UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.ForeColor = Color.DarkGray
                    UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Tag = ""
                End If

                If UltraCalendarLook2.GetDayLook(CType(dr("tmDate"), Date), True).Appearance.ForeColor = Color.Red Then
                    UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.ForeColor = Color.DarkGray
                    UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.BackColor = Color.White
                    UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Tag = ""
                End If
            Next

            For Each dr In odt_Holiday.Rows
                If UltraCalendarLook2.GetDayLook(CType(dr("hllDate"), Date), True).Appearance.ForeColor = Color.Orange Then
                    UltraCalendarLook2.GetDayLook(CType(dr("hllDate"), Date), True).Appearance.ForeColor = Color.DarkGray
                    UltraCalendarLook2.GetDayLook(CType(dr("hllDate"), Date), True).Appearance.BackColor = Color.White
                    UltraCalendarLook2.GetDayLook(CType(dr("hllDate"), Date), True).Tag = ""
                End If
            Next

            odt_Holiday.Clear()
            odt_alltable.Clear()
            ' The year and month come from the new active day. For example, going back from
            ' January gives December and the year before.
            wl_Year = UmvsMonthview.CalendarInfo.ActiveDay.Date.Year
            wi_Month = UmvsMonthview.CalendarInfo.ActiveDay.Date.Month
            wp_ActiveHoliday(wi_Month, wl_Year)

            'Include the hidden/deleted Timesheet/Leave records to indicate that the record has been treated/rejected.
            wpt_query = "SELECT tmdate," & ClsFieldParser.FieldIsNull("lvid", "'0'") & " as lvID, " & _
            ClsFieldParser.FieldIsNull("lvIncludeHoliday", "'0'") & " as lvIncludeHoliday ,tmStatus_SyscID,stmID ,lvType_SyscID, " & _
            ClsFieldParser.FieldIsNull("lvname", "'0'") & "as lvname" & _
            " FROM (SELECT Timesheet.tmdate," & ClsFieldParser.FieldIsNull("RequestLeave.lvID", "Leave.lvID") & "as lvid , " & _
            ClsFieldParser.FieldIsNull("l.lvIncludeHoliday", "leave.lvIncludeHoliday") & "as lvIncludeHoliday " & _
            ",Timesheet.tmStatus_SyscID,Timesheet.stmID ,Timesheet.lvType_SyscID," & _
            ClsFieldParser.FieldIsNull("l.lvname", "leave.lvname") & "as lvname" & _
            " FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID) " & _
            " LEFT JOIN Leave as l On RequestLeave.lvID = l.lvID " & _
            " WHERE Month(TmDate)=" & wi_Month & _
            " AND Timesheet.empID=" & wl_EmpID & " AND Year(TmDate)=" & wl_Year & ")A ORDER By TmDate"


            ' This is the same month query as in AfterSelect, now for the new month.
            clsDataStore.Access.FillStatement(wpt_query, odt_alltable)

            ' Same painting rules as AfterSelect: bold for every row, green for counted leave, the
            ' "(h)" suffix when the type is 7, and red for rejected timesheets.
            For Each dr In odt_alltable.Rows

                Weekat.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                wdt_date = CType(dr("TmDate"), Date)
                UltraCalendarLook2.DaysOfYearLook(wdt_date).Appearance = Weekat
                If IsDBNull(dr("lvType_SyscID")) = False Then
                    wl_LvType = dr("lvType_SyscID")
                Else
                    wl_LvType = 0
                End If
                If UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.ForeColor = Color.Orange And dr("lvIncludeHoliday") = True And dr("lvID") > 0 Then
                    UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.ForeColor = Color.Green
                    UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.BackColor = Color.White
                    If wl_LvType = 7 Then
                        UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Tag = dr("lvname") & "(h)"
                    Else
                        UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Tag = dr("lvname")
                    End If
                Else
                    If UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.ForeColor <> Color.Orange And dr("lvID") > 0 Then
                        UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.ForeColor = Color.Green
                        If wl_LvType = 7 Then
                            UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Tag = dr("lvname") & "(h)"
                        Else
                            UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Tag = dr("lvname")
                        End If
                    End If
                End If
                If IsDBNull(dr("stmID")) = False Then
                    If dr("tmStatus_SyscID") = eSysChild.Rejected Then
                        UltraCalendarLook2.GetDayLook(CType(dr("tmDate"), Date), True).Appearance.ForeColor = Color.Red
                    End If
                End If
            Next

            ' With no rows for the month, the per-date bold looks are cleared.
            If odt_alltable.Rows.Count = 0 Then
                UltraCalendarLook2.DaysOfYearLook.Reset()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Mirror of btnPrev_Click using AddMonths(1). For example, from 20 Dec it gets 20 Jan of the
    ''' next year, rebuilds that as 1 Jan, and the queries then use the new year.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Me.Cursor = Cursors.WaitCursor
        Dim intVal As Integer = 1
        Dim intDay As Integer = 1
        Dim Weekat As New Infragistics.Win.Appearance
        Dim wdt_date As DateTime
        Dim wpt_query As String
        Dim dr As DataRow
        Try
            Dim dtv As Date = uciMonthView.ActiveDay.Date
            Dim dtnew As Date = dtv.AddMonths(intVal)
            ' Rebuilding the date as day 1 keeps the active day valid, whatever day of the month
            ' the user started from.
            dtnew = New Date(dtnew.Year, dtnew.Month, intDay)
            UmvsMonthview.ScrollDayIntoView(dtnew, True)
            UmvsMonthview.CalendarInfo.ActiveDay = UmvsMonthview.CalendarInfo.GetDay(dtnew, True)

            ' The label is refreshed first; the previous month's colours are undone next, while
            ' odt_alltable and odt_Holiday still hold that month's rows.
            wp_GetMonth()
            For Each dr In odt_alltable.Rows
                If UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.ForeColor = Color.Green Then
                    UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.ForeColor = Color.DarkGray
                    UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Tag = ""
                End If

                If UltraCalendarLook2.GetDayLook(CType(dr("tmDate"), Date), True).Appearance.ForeColor = Color.Red Then
                    UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.ForeColor = Color.DarkGray
                    UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.BackColor = Color.White
                    UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Tag = ""
                End If
            Next

            For Each dr In odt_Holiday.Rows
                If UltraCalendarLook2.GetDayLook(CType(dr("hllDate"), Date), True).Appearance.ForeColor = Color.Orange Then
                    UltraCalendarLook2.GetDayLook(CType(dr("hllDate"), Date), True).Appearance.ForeColor = Color.DarkGray
                    UltraCalendarLook2.GetDayLook(CType(dr("hllDate"), Date), True).Appearance.BackColor = Color.White
                    UltraCalendarLook2.GetDayLook(CType(dr("hllDate"), Date), True).Tag = ""
                End If
            Next

            odt_Holiday.Clear()
            odt_alltable.Clear()
            wl_Year = UmvsMonthview.CalendarInfo.ActiveDay.Date.Year
            wi_Month = UmvsMonthview.CalendarInfo.ActiveDay.Date.Month
            ' Holidays are painted before the leave loop, for the Orange test there.
            wp_ActiveHoliday(wi_Month, wl_Year)

            'Include the hidden/deleted Timesheet/Leave records to indicate that the record has been treated/rejected.
            wpt_query = "SELECT tmdate," & ClsFieldParser.FieldIsNull("lvid", "'0'") & " as lvID, " & _
            ClsFieldParser.FieldIsNull("lvIncludeHoliday", "'0'") & " as lvIncludeHoliday ,tmStatus_SyscID,stmID ,lvType_SyscID, " & _
            ClsFieldParser.FieldIsNull("lvname", "'0'") & "as lvname" & _
            " FROM (SELECT Timesheet.tmdate," & ClsFieldParser.FieldIsNull("RequestLeave.lvID", "Leave.lvID") & "as lvid , " & _
            ClsFieldParser.FieldIsNull("l.lvIncludeHoliday", "leave.lvIncludeHoliday") & "as lvIncludeHoliday " & _
            ",Timesheet.tmStatus_SyscID,Timesheet.stmID ,Timesheet.lvType_SyscID," & _
            ClsFieldParser.FieldIsNull("l.lvname", "leave.lvname") & "as lvname" & _
            " FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID) " & _
            " LEFT JOIN Leave as l On RequestLeave.lvID = l.lvID " & _
            " WHERE Month(TmDate)=" & wi_Month & _
            " AND Timesheet.empID=" & wl_EmpID & " AND Year(TmDate)=" & wl_Year & ")A ORDER By TmDate"

            clsDataStore.Access.FillStatement(wpt_query, odt_alltable)

            ' Painting follows the same rules as in AfterSelect and btnPrev_Click.
            For Each dr In odt_alltable.Rows

                Weekat.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                wdt_date = CType(dr("TmDate"), Date)
                UltraCalendarLook2.DaysOfYearLook(wdt_date).Appearance = Weekat
                If IsDBNull(dr("lvType_SyscID")) = False Then
                    wl_LvType = dr("lvType_SyscID")
                Else
                    wl_LvType = 0
                End If
                If UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.ForeColor = Color.Orange And dr("lvIncludeHoliday") = True And dr("lvID") > 0 Then
                    UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.ForeColor = Color.Green
                    UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.BackColor = Color.White
                    If wl_LvType = 7 Then
                        UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Tag = dr("lvname") & "(h)"
                    Else
                        UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Tag = dr("lvname")
                    End If
                Else
                    If UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.ForeColor <> Color.Orange And dr("lvID") > 0 Then
                        UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Appearance.ForeColor = Color.Green
                        If wl_LvType = 7 Then
                            UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Tag = dr("lvname") & "(h)"
                        Else
                            UltraCalendarLook2.GetDayLook(CType(dr("TmDate"), Date), True).Tag = dr("lvname")
                        End If
                    End If
                End If

                If IsDBNull(dr("stmID")) = False Then
                    If dr("tmStatus_SyscID") = eSysChild.Rejected Then
                        UltraCalendarLook2.GetDayLook(CType(dr("tmDate"), Date), True).Appearance.ForeColor = Color.Red
                    End If
                End If
            Next

            If odt_alltable.Rows.Count = 0 Then
                UltraCalendarLook2.DaysOfYearLook.Reset()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Sets lblMonth from the active day, then from the day of the first selected appointment.
    ''' </summary>
    Private Sub UmvsMonthview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles UmvsMonthview.Click
        Try
            lblMonth.Text = UmvsMonthview.CalendarInfo.ActiveDay.Month.ToString
            Dim wpt_Year As String = UmvsMonthview.CalendarInfo.ActiveDay.Date.Year
            Dim wi_Char As Integer = InStr(1, lblMonth.Text, "-")
            lblMonth.Text = lblMonth.Text.Substring(wi_Char + 1) & " - " & wpt_Year
            lblMonth.Text = MonthName(UmvsMonthview.CalendarInfo.ActiveDay.Date.Month, True) & " " & wpt_Year

            ' When no appointment is selected, Item(0) throws. The empty catch swallows it, so the
            ' label keeps the active-day text set above.
            lblMonth.Text = UmvsMonthview.CalendarInfo.SelectedAppointments.Item(0).Day.Month.ToString
            wpt_Year = UmvsMonthview.CalendarInfo.SelectedAppointments.Item(0).Day.Date.Year
            wi_Char = InStr(1, lblMonth.Text, "-")
            lblMonth.Text = lblMonth.Text.Substring(wi_Char + 1) & " - " & wpt_Year
            lblMonth.Text = MonthName(UmvsMonthview.CalendarInfo.SelectedAppointments.Item(0).Day.Date.Month, True) & " " & wpt_Year

        Catch ex As Exception

        Finally

        End Try

        Try

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Builds a root node with Tag 0, and under it one node per active employee whose reporting
    ''' manager is ObjectForm.gl_EmpID, ordered by name. Each child's Tag holds its empID, which
    ''' AfterSelect reads.
    ''' </summary>
    Private Sub wp_CreateTreeView()
        Dim dt As New DataTable
        Dim stq_EmpQuery As String
        Dim dr As DataRow
        Try
            ' Redraw is suspended while nodes are added. EndUpdate sits in Finally, so redraw
            ' resumes even if the query fails.
            tvRMMonthview.BeginUpdate()
            Dim node As System.Windows.Forms.TreeNode = tvRMMonthview.Nodes.Add("Reporting Manager View")
            node.Tag = 0
            node.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            'Filter on employee status
            stq_EmpQuery = "SELECT empID,empName,empLeaveDate" & _
            " FROM Employee " & _
              " WHERE empReportingMngr_empID = " & ObjectForm.gl_EmpID & " and empIsActive=" & ClsValueParser.BooleanValue(True) & " ORDER BY empName "

            dt = clsDataStore.Access.FillStatement(stq_EmpQuery)
            Dim NodeCount As TreeNode
            For Each dr In dt.Rows
                ' The node is first added with the empID as its text, then its text is replaced
                ' with the name.
                NodeCount = node.Nodes.Add(dr("empID"))
                NodeCount.Text = CType(dr("empName"), String)
                NodeCount.Tag = dr("empID")
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            tvRMMonthview.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' Defines the schema of odt_Date that wp_Fill fills. TshStaticID is an auto-increment primary
    ''' key starting at 1, because the hours query supplies no key of its own. HoursWorked is a
    ''' String column defaulting to "". IsDeleted defaults to False and is not returned by the
    ''' query.
    ''' </summary>
    Private Sub wp_DataTable()
        Try
            odt_Date = New DataTable
            odt_Date.Columns.Add.ColumnName = "TshStaticID"
            odt_Date.Columns("TshStaticID").DataType = System.Type.GetType("System.Int64")
            odt_Date.PrimaryKey = New DataColumn() {odt_Date.Columns("TshStaticID")}
            odt_Date.Columns("TshStaticID").AutoIncrement = True
            odt_Date.Columns("TshStaticID").AutoIncrementSeed = 1
            odt_Date.Columns.Add.ColumnName = "TmDate"
            odt_Date.Columns("TmDate").DataType = System.Type.GetType("System.DateTime")

            odt_Date.Columns.Add.ColumnName = "HoursWorked"
            odt_Date.Columns("HoursWorked").DataType = System.Type.GetType("System.String")
            odt_Date.Columns("HoursWorked").DefaultValue = ""


            odt_Date.Columns.Add.ColumnName = "EmpID"
            odt_Date.Columns("EmpID").DataType = System.Type.GetType("System.Int64")

            odt_Date.Columns.Add.ColumnName = "IsDeleted"
            odt_Date.Columns("IsDeleted").DataType = System.Type.GetType("System.Boolean")
            odt_Date.Columns("IsDeleted").DefaultValue = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub


    ''' <summary>
    ''' Sets lblMonth to the active day's month name in short form and its year, such as "Feb"
    ''' followed by the year. Only the last assignment is kept.
    ''' </summary>
    Private Sub wp_GetMonth()
        Try
            lblMonth.Text = UmvsMonthview.CalendarInfo.ActiveDay.Month.ToString
            Dim wpt_Year As String = UmvsMonthview.CalendarInfo.ActiveDay.Date.Year
            Dim wi_Char As Integer = InStr(1, lblMonth.Text, "-")
            lblMonth.Text = lblMonth.Text.Substring(wi_Char + 1) & " - " & wpt_Year
            lblMonth.Text = MonthName(UmvsMonthview.CalendarInfo.ActiveDay.Date.Month, True) & " " & wpt_Year
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try


    End Sub

    ''' <summary>
    ''' Passes module number 42 and wb_Export to modLogin.gp_CheckModuleRights while the form loads.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()

        Try
            modLogin.gp_CheckModuleRights(42, wb_Export)
            If wb_Export = False Then
            ElseIf wb_Export = True Then
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The filled arrow image is shown while the mouse hovers over btnPrev, and the plain one comes
    ''' back in MouseLeave below.
    ''' </summary>
    Private Sub btnPrev_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.MouseHover
        Try
            btnPrev.BackgroundImage = My.Resources.left2022w16Fill
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnPrev_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.MouseLeave
        Try
            btnPrev.BackgroundImage = My.Resources.left2022w16
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Same hover swap as btnPrev, using the right-arrow images.
    ''' </summary>
    Private Sub btnNext_MouseHover(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseHover
        Try
            btnNext.BackgroundImage = My.Resources.Right2022w16Fill
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    Private Sub btnNext_MouseLeave(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.MouseLeave
        Try
            btnNext.BackgroundImage = My.Resources.Right2022w16
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Marks the month's holidays for wl_EmpID in orange on AntiqueWhite, with the holiday name as
    ''' the day's Tag. Holidays are found through Employee.hlID, which links the employee to a
    ''' holiday set and its HolidayList dates. The empID filter in WHERE keeps only rows matched
    ''' through both joins. The rows stay in odt_Holiday so the next refresh can undo the colours.
    ''' Callers empty the table before calling this.
    ''' </summary>
    Private Sub wp_ActiveHoliday(ByVal Mnth As Integer, ByVal year As Long)

        Dim wpt_query As String
        Dim dr As DataRow
        Try
            ' The employee filter uses the wl_EmpID field. Only month and year come from the
            ' parameters.
            wpt_query = "SELECT hllDate,hllName FROM (HolidayList " & _
           " LEFT JOIN Holiday ON Holiday.hlID = HolidayList.hlID) LEFT JOIN Employee ON Holiday.hlID = Employee.hlID" & _
           " WHERE MONTH(hllDate) = " & Mnth & " AND Year(hllDate)=" & year & " AND empID = " & wl_EmpID

            clsDataStore.Access.FillStatement(wpt_query, odt_Holiday)

            For Each dr In odt_Holiday.Rows

                UltraCalendarLook2.GetDayLook(CType(dr("HllDate"), Date), True).Appearance.ForeColor = Color.Orange
                UltraCalendarLook2.GetDayLook(CType(dr("HllDate"), Date), True).Appearance.BackColor = Color.AntiqueWhite
                UltraCalendarLook2.GetDayLook(CType(dr("HllDate"), Date), True).Tag = dr("hllName")
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' The toolstrip renderer is assigned after InitializeComponent, because tsRMMonthView only
    ''' exists once that call has run.
    ''' </summary>
    Public Sub New()

        MyBase.New()

        'This section should have at least one call to InitializeComponent.
        InitializeComponent()
        tsRMMonthView.Renderer = New ClsToolbarRenderer

    End Sub

    Private Sub btnMVclose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

   
End Class
