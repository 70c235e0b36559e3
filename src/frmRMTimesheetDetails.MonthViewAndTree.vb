' Drives the month calendar and employee tree of a reporting-manager timesheet form. When the
' visible month changes, the scroll handler undoes the previous month's colouring, marks holidays
' orange, and then loads the employee's timesheet rows. Worked days are bolded, leave days turn
' green with the leave name in the day's Tag, and rejected days turn red. Clicking a day or
' stepping a week reloads the day view through a fixed chain of retrieval routines. The month
' buttons only scroll the calendar, so the repainting happens in the scroll handler. The handlers
' share odt_alltable, odt_Holiday, wl_EmpID, wi_Month and wl_Year.
Option Strict Off
Option Explicit On
Imports Microsoft.VisualBasic.FileIO
Imports Microsoft.Office.Interop
Imports System.Data.SqlClient
Imports Infragistics.Win
Partial Public Class frmRMTimesheetDetails
    Inherits System.Windows.Forms.Form
    Implements IMaster
#Region "Windows Form Designer generated code "

    ''' <summary>
    ''' Order matters here: old marks are removed while the old rows still exist, then both tables
    ''' are emptied, then the new month and year are stored. Holidays are painted before leave,
    ''' because the leave pass decides between its two branches by whether a day is already orange.
    ''' </summary>
    Private Sub umvmMonth_BeforeMonthScroll(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeMonthScrollEventArgs) Handles umvmMonth.BeforeMonthScroll
        Dim ls_sql As String
        Dim appear As New Infragistics.Win.Appearance
        Dim moveToDate As Date
        Dim lr_row As DataRow
        Try
            For Each lr_row In odt_alltable.Rows
                ' Days turned green by the last leave pass, or red as rejected, go back to black
                ' with an empty tag.
                ' This must run before odt_alltable is cleared, because its rows are the only
                ' record of which dates were marked.
                If UltraCalendarLook1.GetDayLook(lr_row.Item("TmDate"), True).Appearance.ForeColor = Color.Green _
                Or UltraCalendarLook1.GetDayLook(lr_row.Item("TmDate"), True).Appearance.ForeColor = Color.Red Then
                    UltraCalendarLook1.GetDayLook(lr_row.Item("TmDate"), True).Appearance.ForeColor = Color.Black
                    UltraCalendarLook1.GetDayLook(lr_row.Item("TmDate"), True).Tag = ""
                End If

            Next
            ' Holiday days are reset only if still orange; a holiday that leave turned green was
            ' already reset by the loop above, since its date is also in odt_alltable.
            For Each lr_row In odt_Holiday.Rows
                If UltraCalendarLook1.GetDayLook(lr_row.Item("hllDate"), True).Appearance.ForeColor = Color.Orange Then
                    UltraCalendarLook1.GetDayLook(lr_row.Item("hllDate"), True).Appearance.ForeColor = Color.Black
                    UltraCalendarLook1.GetDayLook(lr_row.Item("hllDate"), True).Tag = ""
                End If

            Next
            ' Both tables are emptied so that only the new month's rows drive the reset on the
            ' next scroll.
            odt_Holiday.Clear()
            odt_alltable.Clear()

            ' These fields are also read by the parameterless wp_ActiveHoliday, so they must be
            ' set before any holiday refresh. wl_Count holds the month length, for example 29 when
            ' the new first month is February 2024.
            wl_Year = e.NewFirstMonth.Year.YearNumber
            wi_Month = e.NewFirstMonth.MonthNumber

            wl_Count = e.NewFirstMonth.DaysInMonth

            ' Fills odt_Holiday and paints those dates orange; the leave pass below relies on that
            ' colour.
            wp_ActiveHoliday(wi_Month, wl_Year)

            ' The inner query uses ClsFieldParser.FieldIsNull to pair the leave columns reached
            ' through RequestLeave (alias l) with those of the Leave joined directly on Timesheet.
            ' The outer query substitutes '0' for lvID, lvIncludeHoliday and lvname, so rows with
            ' no leave reach the loop with lvID 0 instead of DBNull. Month, year and employee are
            ' concatenated into the text, and rows come back ordered by date.
            ls_sql = "SELECT tmdate," _
                    & ClsFieldParser.FieldIsNull("lvid", "'0'") & " as lvID, " _
                    & ClsFieldParser.FieldIsNull("lvIncludeHoliday", "'0'") _
                            & " as lvIncludeHoliday ,tmStatus_SyscID,stmID ,lvType_SyscID, " _
                                & ClsFieldParser.FieldIsNull("lvname", "'0'") & "as lvname " _
            & "FROM (SELECT Timesheet.tmdate," _
                    & ClsFieldParser.FieldIsNull("RequestLeave.lvID", "Leave.lvID") & "as lvid , " _
                    & ClsFieldParser.FieldIsNull("l.lvIncludeHoliday", "leave.lvIncludeHoliday") _
                           & "as lvIncludeHoliday ,Timesheet.tmStatus_SyscID,Timesheet.stmID ,Timesheet.lvType_SyscID," _
                                & ClsFieldParser.FieldIsNull("l.lvname", "leave.lvname") & "as lvname " _
             & "FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) " _
                       & "LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID) " _
                         & " LEFT JOIN Leave as l On RequestLeave.lvID = l.lvID " _
             & " WHERE Month(TmDate)=" & wi_Month _
                     & " AND Timesheet.empID=" & wl_EmpID _
                    & " AND Year(TmDate)=" & wl_Year _
             & ")A ORDER By TmDate"

            clsDataStore.Access.FillStatement(ls_sql, odt_alltable)

            ' Clears the day-of-year looks before this month's worked days are bolded.
            umvmMonth.CalendarLook.DaysOfYearLook.Reset()

            For Each lr_row In odt_alltable.Rows
                ' One Appearance object is shared by every bolded day, so changing it later would
                ' affect all of them at once.
                appear.FontData.Bold = DefaultableBoolean.True

                moveToDate = lr_row.Item("TmDate")
                UltraCalendarLook1.DaysOfYearLook(moveToDate).Appearance = appear
                ' A null leave type becomes 0, so only rows whose type is exactly 7 get the "(h)"
                ' suffix below.
                If Not IsDBNull(lr_row.Item("lvType_SyscID")) Then
                    wl_LvType = lr_row.Item("lvType_SyscID")
                Else
                    wl_LvType = 0
                End If

                ' A holiday day turns green only when its leave counts holidays (lvIncludeHoliday
                ' True). Example: an orange day with lvID 3 and lvIncludeHoliday False matches
                ' neither branch, so it stays orange and keeps the holiday name. A non-orange day
                ' with lvID 3 takes the ElseIf branch. Rows with lvID 0 never turn green. VB's And
                ' does not short-circuit, so every test is evaluated.
                If UltraCalendarLook1.GetDayLook(lr_row.Item("TmDate"), True).Appearance.ForeColor = Color.Orange And lr_row.Item("lvIncludeHoliday") = True And lr_row.Item("lvID") > 0 Then
                    UltraCalendarLook1.GetDayLook(lr_row.Item("TmDate"), True).Appearance.ForeColor = System.Drawing.Color.Green
                    ' For type 7 the Tag gets "(h)" appended to the leave name, so a leave named X
                    ' shows as "X(h)".
                    If wl_LvType = 7 Then
                        UltraCalendarLook1.GetDayLook(lr_row.Item("TmDate"), True).Tag = lr_row.Item("lvname") & "(h)"
                    Else
                        UltraCalendarLook1.GetDayLook(lr_row.Item("TmDate"), True).Tag = lr_row.Item("lvname")
                    End If

                ElseIf UltraCalendarLook1.GetDayLook(lr_row.Item("TmDate"), True).Appearance.ForeColor <> Color.Orange And lr_row.Item("lvID") > 0 Then
                    UltraCalendarLook1.GetDayLook(lr_row.Item("TmDate"), True).Appearance.ForeColor = System.Drawing.Color.Green
                    If wl_LvType = 7 Then
                        UltraCalendarLook1.GetDayLook(lr_row.Item("TmDate"), True).Tag = lr_row.Item("lvname") & "(h)"
                    Else
                        UltraCalendarLook1.GetDayLook(lr_row.Item("TmDate"), True).Tag = lr_row.Item("lvname")
                    End If

                End If

                ' Runs after the leave colouring, so red for a rejected entry overrides green on
                ' the same day. Rows whose stmID is null are never marked red.
                If Not IsDBNull(lr_row.Item("stmID")) Then
                    If lr_row.Item("tmStatus_SyscID") = eSysChild.Rejected Then
                        UltraCalendarLook1.GetDayLook(lr_row.Item("tmDate"), True).Appearance.ForeColor = Color.Red
                    End If
                End If

            Next
            ' With no timesheet rows for the month, the day looks are reset again.
            If odt_alltable.Rows.Count = 0 Then
                umvmMonth.CalendarLook.DaysOfYearLook.Reset()
            End If
        Catch ex As Exception
            ' On error the handler stops where it is, so part of the month may already be
            ' recoloured.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Shows the active day in the labels, for example 5 March 2024 as "05" and "Mar 2024". It then
    ''' reloads the day view in a fixed order: header, records, attendance count, expense status, OT
    ''' reason, and table styles last, after the data is in place.
    ''' </summary>
    Private Sub umvmMonth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles umvmMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim ldt_Date As String
        Try
            ' The day table and the appointments are cleared before the reload, so no entries from
            ' the previously selected day remain.
            odt_DayTable.Clear()
            lblDate.Text = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "dd")
            lblMonth.Text = MonthName(umvmMonth.CalendarInfo.ActiveDay.Date.Month, True) & " " & umvmMonth.CalendarInfo.ActiveDay.Date.Year

            ldt_Date = umvmMonth.CalendarInfo.ActiveDay.Date

            udvDay.CalendarInfo.Appointments.Clear()
            wp_retriveheder()
            wp_Retrieve()
            wp_CountAtt()
            wp_GetExpenseStatus()
            wp_GetOTReason()
            wp_AddTableStyles()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        ' The cursor is restored after the Try block, so it also resets after a caught error.
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Moves the active day back one week, then runs the same label update and reload chain as a
    ''' calendar click.
    ''' </summary>
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click
        Me.Cursor = Cursors.WaitCursor
        Dim ldt_Date As Date
        Try
            umvmMonth.PerformAction(Infragistics.Win.UltraWinSchedule.MonthViewMulti.MonthViewMultiAction.PreviousWeek)
            lblDate.Text = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "dd")
            lblMonth.Text = MonthName(umvmMonth.CalendarInfo.ActiveDay.Date.Month, True) & " " & umvmMonth.CalendarInfo.ActiveDay.Date.Year

            ldt_Date = umvmMonth.CalendarInfo.ActiveDay.Date

            odt_DayTable.Clear()
            ldt_Date = umvmMonth.CalendarInfo.ActiveDay.Date
            udvDay.CalendarInfo.Appointments.Clear()

            wp_retriveheder()
            wp_Retrieve()
            wp_CountAtt()
            wp_GetExpenseStatus()
            wp_GetOTReason()
            wp_AddTableStyles()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Moves the active day forward one week, then runs the same reload chain as a calendar click.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Me.Cursor = Cursors.WaitCursor
        Dim ldt_Date As Date
        Try
            umvmMonth.PerformAction(Infragistics.Win.UltraWinSchedule.MonthViewMulti.MonthViewMultiAction.NextWeek)
            lblDate.Text = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "dd")
            lblMonth.Text = MonthName(umvmMonth.CalendarInfo.ActiveDay.Date.Month, True) & " " & umvmMonth.CalendarInfo.ActiveDay.Date.Year

            ldt_Date = umvmMonth.CalendarInfo.ActiveDay.Date

            odt_DayTable.Clear()
            ldt_Date = umvmMonth.CalendarInfo.ActiveDay.Date
            udvDay.CalendarInfo.Appointments.Clear()
            wp_retriveheder()
            wp_Retrieve()
            wp_CountAtt()
            wp_GetExpenseStatus()
            wp_GetOTReason()
            wp_AddTableStyles()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Only scrolls the calendar back a month; the recolouring is done by the BeforeMonthScroll
    ''' handler, and the day view is not reloaded here.
    ''' </summary>
    Private Sub btnPreMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreMonth.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            umvmMonth.PerformAction(Infragistics.Win.UltraWinSchedule.MonthViewMulti.MonthViewMultiAction.PreviousMonth)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Only scrolls the calendar forward a month; the recolouring is done by the BeforeMonthScroll
    ''' handler.
    ''' </summary>
    Private Sub btnNxtMnth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNxtMnth.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            umvmMonth.PerformAction(Infragistics.Win.UltraWinSchedule.MonthViewMulti.MonthViewMultiAction.NextMonth)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Builds one root node tagged 0 with a child for each active employee who reports to
    ''' ObjectForm.gl_EmpID, sorted by name. Each child is keyed and tagged with its empID and shows
    ''' empName. A tag of 0 therefore marks the root, and any other tag is an employee ID. EndUpdate
    ''' sits in Finally, so the tree redraws even when the query fails.
    ''' </summary>
    Private Sub wp_CreateTreeView()
        Dim ls_SQL As String
        Dim ldt_DataTable As New DataTable
        Dim lrow_Row As DataRow
        Dim ltn_TreeNode, lstn_SubNode As TreeNode
        Try

            tvRMTimesheet.BeginUpdate()

            ltn_TreeNode = tvRMTimesheet.Nodes.Add("Reporting Manager View")
            ltn_TreeNode.Tag = 0
            ltn_TreeNode.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            ls_SQL = "SELECT empID,empName,empLeaveDate FROM Employee  " _
                            & "WHERE empReportingMngr_empID = " & ObjectForm.gl_EmpID _
                            & " AND empIsActive=" & ClsValueParser.BooleanValue(True) _
                        & " ORDER BY empName "

            ldt_DataTable = clsDataStore.Access.FillStatement(ls_SQL)

            For Each lrow_Row In ldt_DataTable.Rows
                lstn_SubNode = ltn_TreeNode.Nodes.Add(lrow_Row.Item("empID"))
                lstn_SubNode.Text = lrow_Row.Item("empName")
                lstn_SubNode.Tag = lrow_Row.Item("empID")
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            tvRMTimesheet.EndUpdate()
        End Try

    End Sub

    ''' <summary>
    ''' Bolds every date that has a timesheet entry for the given month, year and wl_EmpID. Group By
    ''' returns one row per date, so a day with several entries is bolded once. If no dates are
    ''' returned, the day looks are reset.
    ''' </summary>
    Private Sub wp_ActiveTable(ByVal Mnth As Integer, ByVal year As Long)
        Dim ls_Sql As String
        Dim ldt_ActiveTable As New DataTable
        Dim appear As New Infragistics.Win.Appearance
        Dim lrow As DataRow
        Dim moveToDate As Date

        Try
            ls_Sql = " SELECT TmDate From TimeSheet " _
                                & " WHERE Month(TmDate)=" & Mnth _
                                & " AND empID=" & wl_EmpID _
                                & " AND Year(TmDate)=" & year _
                                & " Group By TmDate"
            clsDataStore.Access.FillStatement(ls_Sql, ldt_ActiveTable)


            For Each lrow In ldt_ActiveTable.Rows
                appear.FontData.Bold = DefaultableBoolean.True
                moveToDate = lrow.Item("TmDate")
                UltraCalendarLook1.DaysOfYearLook(moveToDate).Appearance = appear

            Next
            If ldt_ActiveTable.Rows.Count = 0 Then
                umvmMonth.CalendarLook.DaysOfYearLook.Reset()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            lrow = Nothing
            appear = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Loads the employee's holiday dates for the month into the shared odt_Holiday, colours them
    ''' orange, and puts the holiday name in the Tag. The month-scroll handler later uses these rows
    ''' to undo the marks, and its leave pass checks the orange colour.
    ''' </summary>
    Private Sub wp_ActiveHoliday(ByVal Mnth As Integer, ByVal year As Long)
        Dim ls_sql As String
        Dim lrow As DataRow

        Try
            ls_sql = "SELECT hllDate,hllName FROM (HolidayList  " _
                        & "LEFT JOIN Holiday ON Holiday.hlID = HolidayList.hlID) " _
                        & "LEFT JOIN Employee ON Holiday.hlID = Employee.hlID  " _
                                & "WHERE MONTH(hllDate) = " & Mnth _
                                & " AND Year(hllDate)=" & year _
                                & " AND empID = " & wl_EmpID

            clsDataStore.Access.FillStatement(ls_sql, odt_Holiday)
            For Each lrow In odt_Holiday.Rows
                UltraCalendarLook1.GetDayLook(lrow.Item("HllDate"), True).Appearance.ForeColor = Color.Orange
                UltraCalendarLook1.GetDayLook(lrow.Item("HllDate"), True).Tag = lrow.Item("hllName")
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Repaints holidays for the month and year already stored in wi_Month and wl_Year, so those
    ''' fields must be set before it is called.
    ''' </summary>
    Private Sub wp_ActiveHoliday()
        Dim Mnth As Integer
        Dim year As Long

        Try
            year = Today.Year
            Mnth = Today.Month
            wp_ActiveHoliday(wi_Month, wl_Year)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

End Class
