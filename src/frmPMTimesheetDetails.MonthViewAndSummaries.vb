' Colours the month calendar and builds the hour summaries of the timesheet form. When the month
' view scrolls, the old month's coloured days are set back to black, and the employee's timesheet
' rows for the new month are loaded into odt_alltable. Those days are then bolded and marked green
' for leave or red for rejected entries, on top of any orange holiday colouring. Clicking a day,
' or stepping with btnPrev or btnNext, clears odt_DayTable and the day view's appointments and
' then reruns one fixed sequence of wp_ loaders. wp_FillGridProSummary and wp_FillGridTaskSummary
' turn the rows of odt_DayTable into per-project and per-task hour totals, skipping rows flagged
' as deleted.
Imports System.Windows.Forms
Imports System.Drawing

Imports System.Data



Partial Public Class frmPMTimesheetDetails
    Inherits System.Windows.Forms.Form
    Implements IMaster

    ''' <summary>
    ''' Runs before the month view shows a new month. The old month's marks are undone, the new
    ''' month's rows are fetched and the days are marked again. If any step throws, the rest is
    ''' skipped and the message is shown in a box.
    ''' </summary>
    Private Sub umvmMonth_BeforeMonthScroll(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeMonthScrollEventArgs) Handles umvmMonth.BeforeMonthScroll
        Dim lo_app As New Infragistics.Win.Appearance
        Dim ld_date As Date
        Dim ls_SQL As String
        Dim lR_Tmdate As DataRow
        Try
            ' Turn last month's leave days (green), rejected days (red) and holidays (orange) back to black and clear
            ' their tags. This must run before the two tables are cleared below, since their rows
            ' are the only list of which days to reset.
            For Each lR_Tmdate In odt_alltable.Rows
                ' Only green and red days are reset here. A day from odt_alltable that is still
                ' orange is left for the holiday loop below.
                If UltraCalendarLook1.GetDayLook(lR_Tmdate("TmDate"), True).Appearance.ForeColor = Color.Green _
                Or UltraCalendarLook1.GetDayLook(lR_Tmdate("TmDate"), True).Appearance.ForeColor = Color.Red Then
                    UltraCalendarLook1.GetDayLook(lR_Tmdate("TmDate"), True).Appearance.ForeColor = Color.Black
                    UltraCalendarLook1.GetDayLook(lR_Tmdate("TmDate"), True).Tag = ""
                End If
            Next

            For Each lR_Tmdate In odt_Holiday.Rows
                If UltraCalendarLook1.GetDayLook(lR_Tmdate("hllDate"), True).Appearance.ForeColor = Color.Orange Then
                    UltraCalendarLook1.GetDayLook(lR_Tmdate("hllDate"), True).Appearance.ForeColor = Color.Black
                    UltraCalendarLook1.GetDayLook(lR_Tmdate("hllDate"), True).Tag = ""
                End If
            Next

            odt_Holiday.Clear()
            odt_alltable.Clear()

            ' The new month's year, month number and day count go into form fields. The query
            ' below reads wl_Year and wi_Month.
            wl_Year = e.NewFirstMonth.Year.YearNumber
            wi_Month = e.NewFirstMonth.MonthNumber
            wl_Count = e.NewFirstMonth.DaysInMonth

            ' The leave branches below test each day for orange. Any holiday colouring for the new
            ' month must therefore be in place before that loop runs.
            wp_ActiveHoliday(wi_Month, wl_Year)

            ' Takes every timesheet row of the employee in wl_EmpID for the month, sorted by date.
            ' For the leave ID, the include-holiday flag and the name, the request's leave
            ' (RequestLeave joined to Leave as l) is passed to ClsFieldParser.FieldIsNull first
            ' and the timesheet's own leave second. The outer call gets '0' as its fallback
            ' argument.
            ls_SQL = "" & _
                     "SELECT tmdate," & ClsFieldParser.FieldIsNull("lvid", "'0'") & " as lvID, " & _
                     ClsFieldParser.FieldIsNull("lvIncludeHoliday", "'0'") & " as lvIncludeHoliday " & _
                     ",tmStatus_SyscID,stmID ,lvType_SyscID, " & ClsFieldParser.FieldIsNull("lvname", "'0'") & "as lvname " & _
                     "FROM (SELECT Timesheet.tmdate," & ClsFieldParser.FieldIsNull("RequestLeave.lvID", "Leave.lvID") & _
                     "as lvid , " & ClsFieldParser.FieldIsNull("l.lvIncludeHoliday", "leave.lvIncludeHoliday") & _
                     "as lvIncludeHoliday ,Timesheet.tmStatus_SyscID,Timesheet.stmID ,Timesheet.lvType_SyscID," & _
                     ClsFieldParser.FieldIsNull("l.lvname", "leave.lvname") & "as lvname FROM ((Timesheet" & _
                     " LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) LEFT JOIN RequestLeave ON" & _
                     " Timesheet.rlID = RequestLeave.rlID)  LEFT JOIN Leave as l On RequestLeave.lvID = l.lvID " & _
                     " WHERE Month(TmDate)=" & wi_Month & " AND Timesheet.empID=" & wl_EmpID & _
                     " AND Year(TmDate)=" & wl_Year & ")A ORDER By TmDate"

            clsDataStore.Access.FillStatement(ls_SQL, odt_alltable)

            ' Clears the per-day appearances on umvmMonth's CalendarLook before this month's
            ' timesheet days are bolded.
            umvmMonth.CalendarLook.DaysOfYearLook.Reset()

            For Each lR_Tmdate In odt_alltable.Rows

                ' lo_app is one Appearance instance. Every day that has a timesheet row is given
                ' that same bold object.
                lo_app.FontData.Bold = Infragistics.Win.DefaultableBoolean.True

                ld_date = lR_Tmdate("TmDate")

                UltraCalendarLook1.DaysOfYearLook.Item(ld_date).Appearance = lo_app

                ' A null leave type is stored in wl_LvType as 0 before the half-day test below.
                If Not IsDBNull(lR_Tmdate("lvType_SyscID")) Then
                    wl_LvType = lR_Tmdate("lvType_SyscID")
                Else
                    wl_LvType = 0
                End If
                ' On an orange (holiday) day, leave turns the day green only when its leave
                ' includes holidays; otherwise the day stays orange. On any other day, a leave ID
                ' above 0 turns it green. Either way the tag holds the leave name, with "(h)"
                ' added for half-day leave, so "Sick" becomes "Sick(h)".
                If UltraCalendarLook1.GetDayLook(lR_Tmdate("TmDate"), True).Appearance.ForeColor = Color.Orange _
                And lR_Tmdate("lvIncludeHoliday") = True And lR_Tmdate("lvID") > 0 Then

                    UltraCalendarLook1.GetDayLook(lR_Tmdate("TmDate"), True).Appearance.ForeColor = Color.Green
                    If wl_LvType = eSysChild.Halfday Then
                        UltraCalendarLook1.GetDayLook(lR_Tmdate("TmDate"), True).Tag = lR_Tmdate("lvname") & "(h)"
                    Else
                        UltraCalendarLook1.GetDayLook(lR_Tmdate("TmDate"), True).Tag = lR_Tmdate("lvname")
                    End If
                ElseIf UltraCalendarLook1.GetDayLook(lR_Tmdate("TmDate"), True).Appearance.ForeColor <> Color.Orange _
                And lR_Tmdate("lvID") > 0 Then

                    UltraCalendarLook1.GetDayLook(lR_Tmdate("TmDate"), True).Appearance.ForeColor = Color.Green
                    If wl_LvType = eSysChild.Halfday Then
                        UltraCalendarLook1.GetDayLook(lR_Tmdate("TmDate"), True).Tag = lR_Tmdate("lvname") & "(h)"
                    Else
                        UltraCalendarLook1.GetDayLook(lR_Tmdate("TmDate"), True).Tag = lR_Tmdate("lvname")
                    End If
                End If
                ' Checked after the leave colouring, so a rejected entry shows red even on a day
                ' just turned green. Rows with a null stmID are never marked red.
                If Not IsDBNull(lR_Tmdate("stmID")) Then
                    If lR_Tmdate("tmStatus_SyscID") = eSysChild.Rejected Then
                        UltraCalendarLook1.GetDayLook(lR_Tmdate("tmDate"), True).Appearance.ForeColor = Color.Red
                    End If
                End If
            Next

            If odt_alltable.Rows.Count = 0 Then
                umvmMonth.CalendarLook.DaysOfYearLook.Reset()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try

    End Sub

    ''' <summary>
    ''' Loads the day the user clicked into the labels, the day view and the grids. Errors are
    ''' caught, so the cursor is always set back to the arrow afterwards.
    ''' </summary>
    Private Sub umvmMonth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles umvmMonth.Click
        Me.Cursor = Cursors.WaitCursor

        Dim l_sSelectedDate As String
        Try
            odt_DayTable.Clear()
            ' lblDate shows the two-digit day of the month, and lblMonth shows the abbreviated
            ' month name followed by the year.
            lblDate.Text = Format$(umvmMonth.CalendarInfo.ActiveDay.Date, "dd")
            lblMonth.Text = MonthName(umvmMonth.CalendarInfo.ActiveDay.Date.Month, True) & " " & umvmMonth.CalendarInfo.ActiveDay.Date.Year
            l_sSelectedDate = umvmMonth.CalendarInfo.ActiveDay.Date

            udvDay.CalendarInfo.Appointments.Clear()

            ' btnPrev_Click and btnNext_Click use the same order of loaders. odt_DayTable and the
            ' appointments are cleared first, so the loaders start from empty.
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
    ''' Rebuilds odt_ProSummary as one row per project, holding that project's total hours from the
    ''' non-deleted rows of odt_DayTable.
    ''' </summary>
    Private Sub wp_FillGridProSummary()
        Dim ldr_Row() As DataRow = Nothing
        Dim ldr_Summary() As DataRow = Nothing
        Dim ll_newproject As Double = 0
        Dim l_NewRow As DataRow

        Try

            ' Cleared first, so no totals carry over from an earlier day.
            odt_ProSummary.Clear()

            For l_Rowcnt As Integer = 0 To odt_DayTable.Rows.Count - 1

                'Check only if the row is not deleted. If the row is deleted then exclude it from the date range summary.
                If odt_DayTable.Rows(l_Rowcnt)("ProjectID") <> ll_newproject AndAlso odt_DayTable.Rows(l_Rowcnt)("IsDeleted").ToString().Trim().ToUpper() = "FALSE" Then
                    ll_newproject = odt_DayTable.Rows(l_Rowcnt)("ProjectID")
                    ldr_Row = odt_DayTable.Select("ProjectID = " & ll_newproject & " AND IsDeleted = 'FALSE'")
                    ldr_Summary = odt_ProSummary.Select("ProjectID = " & ll_newproject)
                    If ldr_Row.Length > 0 Then
                        ' A project met again after another project (rows for 5, 7, 5) already has
                        ' a summary row. That row is deleted and rebuilt with the same total, so
                        ' the project is not listed twice.
                        If ldr_Summary.Length > 0 Then
                            For i As Integer = 0 To ldr_Summary.Length - 1
                                ldr_Summary(i).Delete()
                            Next
                            odt_ProSummary.AcceptChanges()
                        End If

                        l_NewRow = odt_ProSummary.NewRow()

                        l_NewRow("ProjectID") = ldr_Row(0)("ProjectID")
                        l_NewRow("ProjectName") = ldr_Row(0)("ProjectName")
                        ' Sums every non-deleted row of the project, not just the current run,
                        ' then rounds to two places. For example, 1.25 + 2.5 + 0.333 = 4.083 is
                        ' stored as 4.08.
                        l_NewRow("TmdNoOfHours") = odt_DayTable.Compute("SUM(TmdNoOfHours)", "ProjectID = " & ldr_Row(0)("ProjectID") & " AND IsDeleted = 'FALSE'")
                        l_NewRow("TmdNoOfHours") = Math.Round(CDbl(l_NewRow("TmdNoOfHours")), 2)
                        ' A project ID of 0 gets no summary row, although its hours were summed.
                        If l_NewRow("ProjectID") <> 0 Then
                            odt_ProSummary.Rows.Add(l_NewRow)
                        End If

                        l_NewRow = Nothing
                        odt_ProSummary.AcceptChanges()

                    End If

                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ldr_Row = Nothing
            ldr_Summary = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Same grouping as wp_FillGridProSummary, keyed on TaskID and TaskName and writing to
    ''' odt_TaskSummary. A task met again is rebuilt rather than duplicated, and task ID 0 is left
    ''' out.
    ''' </summary>
    Private Sub wp_FillGridTaskSummary()
        Dim ldr_Row() As DataRow = Nothing          'Array to get values from odt_DayTable.
        Dim ldr_Summary() As DataRow = Nothing      'Array to get values from odt_TaskSummary
        Dim ll_newTask As Double = 0
        Dim l_NewRow As DataRow

        Try

            odt_TaskSummary.Clear()

            For l_Rowcnt As Integer = 0 To odt_DayTable.Rows.Count - 1

                'Check only if the row is not deleted. If the row is deleted, then exclude it from the date range summary.
                If odt_DayTable.Rows(l_Rowcnt)("TaskID") <> ll_newTask AndAlso odt_DayTable.Rows(l_Rowcnt)("IsDeleted").ToString().Trim().ToUpper() = "FALSE" Then
                    ll_newTask = odt_DayTable.Rows(l_Rowcnt)("TaskID")
                    ldr_Row = odt_DayTable.Select("TaskID = " & ll_newTask & " AND IsDeleted='FALSE'")
                    ldr_Summary = odt_TaskSummary.Select("TaskID = " & ll_newTask)
                    If ldr_Row.Length > 0 Then
                        If ldr_Summary.Length > 0 Then
                            For i As Integer = 0 To ldr_Summary.Length - 1
                                ldr_Summary(i).Delete()
                            Next
                            odt_TaskSummary.AcceptChanges()
                        End If

                        l_NewRow = odt_TaskSummary.NewRow()

                        l_NewRow("TaskID") = ldr_Row(0)("TaskID")
                        l_NewRow("TaskName") = ldr_Row(0)("TaskName")
                        ' Total of all non-deleted rows for the task, rounded to two decimal
                        ' places.
                        l_NewRow("TmdNoOfHours") = odt_DayTable.Compute("SUM(TmdNoOfHours)", "TaskID = " & ldr_Row(0)("TaskID") & " AND IsDeleted = 'FALSE'")
                        l_NewRow("TmdNoOfHours") = Math.Round(CDbl(l_NewRow("TmdNoOfHours")), 2)
                        If l_NewRow("TaskID") <> 0 Then
                            odt_TaskSummary.Rows.Add(l_NewRow)
                        End If

                        l_NewRow = Nothing
                        odt_TaskSummary.AcceptChanges()

                    End If

                End If
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ldr_Row = Nothing
            ldr_Summary = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Checking the box always reloads the day's entries and grid styles. Unchecking reloads them
    ''' only when wb_Load is True. Only wp_Retrieve and wp_AddTableStyles run here, not the full
    ''' loader sequence of a day click.
    ''' </summary>
    Private Sub chkShowProject_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowProject.CheckedChanged
        Me.Cursor = Cursors.WaitCursor

        Try

            If chkShowProject.Checked = True Then
                wp_Retrieve()
                wp_AddTableStyles()
            ElseIf chkShowProject.Checked = False And wb_Load = True Then
                wp_Retrieve()
                wp_AddTableStyles()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try

        Me.Cursor = Cursors.Arrow


    End Sub

    ''' <summary>
    ''' Steps the month view back one month. It then reads the active day for the labels and reloads
    ''' the day with the same loader sequence as a day click.
    ''' </summary>
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click

        Me.Cursor = Cursors.WaitCursor

        Dim ld_Date As Date

        Try

            ' The labels are read after this action, so they show the active day as it stands
            ' after the step.
            umvmMonth.PerformAction(Infragistics.Win.UltraWinSchedule.MonthViewMulti.MonthViewMultiAction.PreviousMonth)
            lblDate.Text = Format$(umvmMonth.CalendarInfo.ActiveDay.Date, "dd")
            lblMonth.Text = MonthName(umvmMonth.CalendarInfo.ActiveDay.Date.Month, True) & " " & umvmMonth.CalendarInfo.ActiveDay.Date.Year
            ld_Date = umvmMonth.CalendarInfo.ActiveDay.Date
            odt_DayTable.Clear()
            ld_Date = umvmMonth.CalendarInfo.ActiveDay.Date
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
    ''' Steps the month view forward one month. It then refreshes the labels and the day data
    ''' exactly as btnPrev_Click does.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click

        Me.Cursor = Cursors.WaitCursor

        Dim ld_Date As Date

        Try



            umvmMonth.PerformAction(Infragistics.Win.UltraWinSchedule.MonthViewMulti.MonthViewMultiAction.NextMonth)

            lblDate.Text = Format$(umvmMonth.CalendarInfo.ActiveDay.Date, "dd")
            lblMonth.Text = MonthName(umvmMonth.CalendarInfo.ActiveDay.Date.Month, True) & " " & umvmMonth.CalendarInfo.ActiveDay.Date.Year
            ld_Date = umvmMonth.CalendarInfo.ActiveDay.Date
            odt_DayTable.Clear()
            ld_Date = umvmMonth.CalendarInfo.ActiveDay.Date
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
    ''' Only scrolls the view back one year. Unlike btnPrev_Click, it doesn't update the labels or
    ''' reload the day's data.
    ''' </summary>
    Private Sub btnPreMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            umvmMonth.PerformAction(Infragistics.Win.UltraWinSchedule.MonthViewMulti.MonthViewMultiAction.PreviousYear)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try


        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Only scrolls the view forward one year, without touching the labels or the day's data.
    ''' </summary>
    Private Sub btnNxtMnth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNxtMnth.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            umvmMonth.PerformAction(Infragistics.Win.UltraWinSchedule.MonthViewMulti.MonthViewMultiAction.NextYear)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try


        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The Standard edition fills the tree with wp_FillTreview_Standard, and every other value of
    ''' lg_Edition uses wp_FillTreview. Errors are shown in a message box.
    ''' </summary>
    Private Sub wp_CreateTreeView()

        Try
            Select Case lg_Edition
                Case eSysEdition.Standard
                    wp_FillTreview_Standard()
                Case Else
                    wp_FillTreview()
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try
    End Sub
End Class
