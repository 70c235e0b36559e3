' Shows one employee's timesheet for a chosen day in a Windows form, with a month calendar, a day
' view of appointments, total hours and overtime. Load sets the active day from
' ObjectForm.gdt_SQLDate, builds the employee tree and fills the side tables. Picking a numeric
' tree node stores the employee in wl_EmpID, loads that month's timesheet rows into odt_alltable
' and colours leave and rejected days. It then fetches base hours and calls wp_Retrieve.
' wp_Retrieve reads the day's detail rows into odt_DayTable, draws them as locked appointments and
' works out overtime from the shared wd_BaseHrs, wl_LvType and the leave and holiday IDs.
Imports System.Math
Partial Public Class frmRMTimesheetDetails
    Inherits System.Windows.Forms.Form
    Implements IMaster

    ''' <summary>
    ''' Rebuilds the day view for the active calendar day and employee wl_EmpID, then totals the
    ''' hours and, for editions other than Enterprise, Professional and ASP, shows overtime.
    ''' </summary>
    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
        Dim dr As DataRow
        Dim objConditionBuilder As ClsConditionBuilder
        Dim wstrDate As String
        Dim wstrSQL As String = ""
        Dim wl_Count As Long
        Dim wd_HalfBaseHrs As Double
        Dim wdt_DayTable As New DataTable
        objConditionBuilder = New ClsConditionBuilder
        wstrDate = "'" & Format(umvmMonth.CalendarInfo.ActiveDay.Date, "yyyy/MM/dd") & "'"
        Try
            wp_Clear()
            ' The LEFT JOINs keep a timesheet header that has no detail rows; such a row carries
            ' nulls in every detail column. Null From and To times are replaced with '00:00' and
            ' formatted as hh:mm strings, which are parsed back with CDate when the appointments
            ' are built.
            wstrSQL = " SELECT TimesheetDetail.tmdID AS tmdID,Timesheet.tmID AS tmID, Timesheet.tmDate AS tmDate," & _
            "TimesheetDetail.TmdNoOfHours AS TmdNoOfHours, Timesheet.tmOTHours AS tmOTHours, Timesheet.empID AS empID," & _
            "Timesheet.tmNotes AS Notes,TimesheetDetail.tmdtNotes AS tmdtNotes," & _
            ClsFieldParser.FormatTimeField(ClsFieldParser.FieldIsNull("TimeSheetDetail.TmdFromTime", "'00:00'"), ClsFieldParser.TimeFormat.hhmm, ":") & " AS FromTime, " & _
            ClsFieldParser.FormatTimeField(ClsFieldParser.FieldIsNull("TimeSheetDetail.TmdToTime", "'00:00'"), ClsFieldParser.TimeFormat.hhmm, ":") & " AS ToTime, " & _
            " TimeSheetDetail.PMID AS ProjectID,Project.PMName AS ProjectName, " & _
            "TimesheetDetail.WMID AS WorkID,Work.WMName AS WorkName, TimesheetDetail.TSID AS TaskID,Task.tsName AS TaskName,Task.tsIncludeInWrkHrs, " & _
            "TimesheetDetail.stsID AS SubTaskID, Subtask.stsName AS SubTaskName" & _
            " FROM ((((TimeSheet  LEFT JOIN TimesheetDetail ON TimeSheet.tmID = TimesheetDetail.tmID)" & _
            " LEFT JOIN Project ON TimesheetDetail.PMID = Project.PMID) LEFT JOIN [Work] ON TimesheetDetail.WMID = Work.WMID)" & _
            " LEFT JOIN Task ON TimesheetDetail.TSID = Task.TSID)" & _
            " LEFT JOIN Subtask ON TimesheetDetail.stsID = Subtask.stsID" & _
            " WHERE TimeSheet.empID = " & wl_EmpID
            objConditionBuilder.BaseQuery = wstrSQL
            ' Narrows the employee query to the single date currently active in the month view.
            objConditionBuilder.Add(" TimeSheet.TmDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, umvmMonth.CalendarInfo.ActiveDay.Date, Nothing, True)
            wstrSQL = objConditionBuilder.GetQuery()
            ' The result lands in the form-level odt_DayTable, which the hour total and other
            ' methods of the form read.
            clsDataStore.Access.FillStatement(wstrSQL, odt_DayTable)
            wp_FillLink()
            wp_FillAttachment()
            wp_FillFTP()
            wp_FillGrdExp()
            ' A header-only row (null detail ID) leaves Exit Try to skip the appointments, totals,
            ' overtime and summary grids; the Finally block still runs.
            If odt_DayTable.Rows.Count > 0 Then
                If odt_DayTable.Rows(0).IsNull("FromTime") = True Then Exit Try
                If odt_DayTable.Rows(0).IsNull("TmdID") = True Then Exit Try
            End If
            ' Notes belong to the timesheet header and repeat on every joined row, so the first
            ' row is enough.
            If odt_DayTable.Rows.Count > 0 Then
                If odt_DayTable.Rows(0).IsNull("Notes") Then
                    uteNotes.Text = ""
                Else
                    uteNotes.Text = odt_DayTable.Rows(0).Item("Notes")
                End If
            End If

            For Each dr In odt_DayTable.Rows
                Dim calAppoint As Infragistics.Win.UltraWinSchedule.Appointment
                ' Start and end are the active date plus only the time-of-day of FromTime and
                ' ToTime; for example "09:30" to "11:00" becomes 09:30 to 11:00 on the active day.
                calAppoint = New Infragistics.Win.UltraWinSchedule.Appointment(umvmMonth.CalendarInfo.ActiveDay.Date.Add(CDate(dr("FromTime")).TimeOfDay), umvmMonth.CalendarInfo.ActiveDay.Date.Add(CDate(dr("ToTime")).TimeOfDay))
                ' Without a project the subject is task, subtask and work on three lines; with
                ' one, the first line reads like "Design (Alpha)".
                If IsDBNull(dr("ProjectName")) = True Then
                    calAppoint.Subject = dr("TaskName") & ControlChars.CrLf & _
                                         dr("SubTaskName") & ControlChars.CrLf & _
                                         dr("WorkName")
                Else
                    calAppoint.Subject = dr("TaskName") & " (" & dr("ProjectName") & ")" & ControlChars.CrLf & _
                                         dr("SubTaskName") & ControlChars.CrLf & _
                                         dr("WorkName")
                End If
                calAppoint.DataKey = dr("tshStaticID")
                ' Locked stops the user from moving or resizing the entry in the day view.
                calAppoint.Locked = True
                ' Each enabled feature runs one COUNT query per detail row. All three set the same
                ' image, so the icon appears if any enabled kind of attachment or link exists.
                If FTPEnable = True Then
                    wstrSQL = "SELECT COUNT(tmdID) FROM FtpTimesheetDetail WHERE tmdID = " & dr("tmdID")
                    wl_Count = clsDataStore.Access.GetSingleValue(wstrSQL)
                    If wl_Count > 0 Then
                        calAppoint.Appearance.Image = My.Resources.Attachment1
                    End If
                End If
                If DMSEnable = True Then
                    wstrSQL = "SELECT COUNT(tmdID) FROM AttachmentTimesheetDetail WHERE tmdID = " & dr("tmdID")
                    wl_Count = clsDataStore.Access.GetSingleValue(wstrSQL)
                    If wl_Count > 0 Then
                        calAppoint.Appearance.Image = My.Resources.Attachment1
                    End If
                End If
                If LinkEnable = True Then
                    wstrSQL = "SELECT COUNT(tmdID) FROM LinkTimesheetDetail WHERE tmdID = " & dr("tmdID")
                    wl_Count = clsDataStore.Access.GetSingleValue(wstrSQL)
                    If wl_Count > 0 Then
                        calAppoint.Appearance.Image = My.Resources.Attachment1
                    End If
                End If
                ' Add returns the added appointment, so its bar colour is set in the same
                ' statement.
                udvDay.CalendarInfo.Appointments.Add(calAppoint).BarColor = Color.DarkGray
            Next
            ' Compute returns DBNull when no row passes the filter, which is mapped to 0. IIf
            ' evaluates both branches, so the sum is computed twice.
            wd_TotNoOfhrs = IIf(IsDBNull(odt_DayTable.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE AND tsIncludeInWrkHrs=TRUE")), 0, odt_DayTable.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE AND tsIncludeInWrkHrs=TRUE"))
            lblTotal.Text = "Total hrs   " & wd_TotNoOfhrs

            ' The three listed editions leave the case empty, so they get no overtime figure from
            ' this method.
            Select Case lg_Edition
                Case modLogin.eEdition.Enterprise, modLogin.eEdition.Professional, modLogin.eEdition.ASP

                Case Else
                    '//now assuming that user works from 9hrs to 6hrs(overtime note: if user request for leaves then it is considered that
                    ' he has worked essential days (if lvIncludeholiday is true then weekends and holidays also)
                    If wl_LvType = 7 Then '// if lvType is half day then compare totnofhours by divinding basehrs into 2
                        ' Half-day leave (type 7) counts only hours above half the base as
                        ' overtime; base 8 gives 4, so 6.5 hours worked gives 2.5 OT.
                        wd_HalfBaseHrs = wd_BaseHrs
                        wd_HalfBaseHrs = Round(wd_HalfBaseHrs / 2, 2)
                        If wd_TotNoOfhrs > wd_HalfBaseHrs Then
                            wd_OThrs = Round(wd_TotNoOfhrs - wd_HalfBaseHrs, 2)
                            llOtHrs.Text = "OT hrs      " & wd_OThrs
                            llOtHrs.Visible = True
                        End If
                    ElseIf (wl_HllID > 0 Or wl_LvID > 0 Or wl_ReqLeave > 0) Then '// leave request check if withHolidayLeaveID > 0 then IsnoOfhrsWorked>8hrs,if lvID > 0 then IsnoOfhrsWorked>8hrs
                        ' On a holiday or leave day every hour worked counts as overtime; 3 hours
                        ' gives 3 OT.
                        wd_OThrs = Round(wd_TotNoOfhrs, 2)
                        llOtHrs.Text = "OT hrs      " & wd_OThrs
                        llOtHrs.Visible = True
                    ElseIf wd_TotNoOfhrs > wd_BaseHrs Then '// assume working day between 9hrs to 6 hrs
                        ' On an ordinary day only the excess counts; 9.25 hours against a base of
                        ' 8 gives 1.25 OT.
                        wd_OThrs = Round(wd_TotNoOfhrs - wd_BaseHrs, 2)
                        llOtHrs.Text = "OT hrs      " & wd_OThrs
                        llOtHrs.Visible = True
                    Else
                        '//Do nothing
                    End If
            End Select
            ' The summary grids are refreshed only after the appointments and totals, and are
            ' skipped when the early Exit Try is taken.
            wp_FillGridProSummary()
            wp_FillGridTaskSummary()
        Catch ex As Exception
            ' Errors are shown to the user and not rethrown, so callers carry on after a failed
            ' retrieve.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            dr = Nothing
            objConditionBuilder = Nothing
        End Try
    End Sub

    Private Sub frmRMTimesheetDetails_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Clears the shared form reference so code using ObjectForm no longer reaches this
            ' closed instance.
            ObjectForm.objfrmRMTimesheetDetail = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub frmRMTimesheetDetails_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' The cursor is restored after the Try block, which runs whether or not an error was
        ' caught.
        Me.Cursor = Cursors.WaitCursor
        Dim ucDay As Infragistics.Win.UltraWinSchedule.Day
        Dim dateSQL As Date
        Try
            Icon = My.Resources.GalbetiaLogo
            dateSQL = ObjectForm.gdt_SQLDate
            ' Makes the date held in ObjectForm.gdt_SQLDate the active day, so every later
            ' date-based fill uses it.
            ucDay = umvmMonth.CalendarInfo.GetDay(dateSQL, True)
            umvmMonth.CalendarInfo.ActiveDay = ucDay
            umvmMonth.CalendarLook.ActiveDayAppearance.BackColor = Color.Wheat
            wp_CheckRightsOnLoad()
            wp_CreateTreeView()
            wp_IsFTPEnabled()
            UltraCalendarInfo1.LogicalDayOffset = defaultLogicalDayOffset
            ' Scrolls the day view so that time slot index 18 is the first one shown.
            udvDay.FirstVisibleTimeSlot = udvDay.TimeSlots(18)
            lblDate.Text = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "dd")
            lblMonth.Text = MonthName(umvmMonth.CalendarInfo.ActiveDay.Date.Month, True) & " " & umvmMonth.CalendarInfo.ActiveDay.Date.Year
            ' The table set-up calls run before the fill calls that follow, and the tree's first
            ' node is expanded last.
            wp_DayTable()
            wp_ProSummary()
            wp_SetControlEdition()
            wp_FillLink()
            wp_FillAttachment()
            wp_FillFTP()
            wp_FillOTReason()
            wp_FillGrdExp()
            wp_AddTableStyles()
            tvRMTimesheet.Nodes.Item(0).Expand()
            wp_SetIcon()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Switching employees first removes the previous employee's day marks, reloads the month's
    ''' status marks, and then rebuilds the day view.
    ''' </summary>
    Private Sub tvRMTimesheet_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvRMTimesheet.AfterSelect
        Me.Cursor = Cursors.WaitCursor
        Dim dr As DataRow
        Dim dateActive As Date
        Dim app As New Infragistics.Win.Appearance
        Dim wstrStickey As String
        Dim wstrSQL As String
        Try
            '//for removing the leave and holities
            For Each dr In odt_alltable.Rows
                If Me.UltraCalendarLook1.GetDayLook(dr("TmDate"), True).Appearance.ForeColor = Color.Green _
                Or Me.UltraCalendarLook1.GetDayLook(dr("TmDate"), True).Appearance.ForeColor = Color.Red Then
                    Me.UltraCalendarLook1.GetDayLook(dr("TmDate"), True).Appearance.ForeColor = Color.Black
                    Me.UltraCalendarLook1.GetDayLook(dr("TmDate"), True).Tag = ""
                End If
            Next
            ' Orange marks the holiday days from the previous load and is reset the same way.
            For Each dr In odt_Holiday.Rows
                If Me.UltraCalendarLook1.GetDayLook(dr("hllDate"), True).Appearance.ForeColor = Color.Orange Then
                    Me.UltraCalendarLook1.GetDayLook(dr("hllDate"), True).Appearance.ForeColor = Color.Black
                    Me.UltraCalendarLook1.GetDayLook(dr("hllDate"), True).Tag = ""
                End If
            Next
            odt_Holiday.Clear()
            odt_alltable.Clear()
            lblStatus.Visible = False
            lblStatusApproved.Visible = False
            lblStatusRejected.Visible = False
            ' Only nodes whose Tag is numeric are treated as employees; any other node leaves the
            ' calendar cleared and loads nothing.
            If IsNumeric(e.Node.Tag) Then
                umvmMonth.CalendarLook.DaysOfYearLook.Reset()
                wl_EmpID = e.Node.Tag
                wp_ActiveHoliday(wi_Month, wl_Year)

                ' The inner query prefers the leave reached through RequestLeave and falls back to
                ' the timesheet's own leave. The outer query turns remaining nulls into '0', so
                ' lvID and lvIncludeHoliday can be compared below without null checks.
                wstrSQL = "SELECT tmdate," & ClsFieldParser.FieldIsNull("lvid", "'0'") & " as lvID, " & _
                         ClsFieldParser.FieldIsNull("lvIncludeHoliday", "'0'") & " as lvIncludeHoliday ,tmStatus_SyscID,stmID ,lvType_SyscID, " & _
                         ClsFieldParser.FieldIsNull("lvname", "'0'") & _
                         "as lvname FROM (SELECT Timesheet.tmdate," & ClsFieldParser.FieldIsNull("RequestLeave.lvID", "Leave.lvID") & "as lvid , " & _
                                         ClsFieldParser.FieldIsNull("l.lvIncludeHoliday", "leave.lvIncludeHoliday") & "as lvIncludeHoliday ,Timesheet.tmStatus_SyscID,Timesheet.stmID ,Timesheet.lvType_SyscID," & _
                                         ClsFieldParser.FieldIsNull("l.lvname", "leave.lvname") & _
                                         "as lvname FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) " & _
                                          "LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID) " & _
                                          " LEFT JOIN Leave as l On RequestLeave.lvID = l.lvID " & _
                                          " WHERE Month(TmDate)=" & wi_Month & _
                                          " AND Timesheet.empID=" & wl_EmpID & _
                                          " AND Year(TmDate)=" & wl_Year & ")A ORDER By TmDate"

                clsDataStore.Access.FillStatement(wstrSQL, odt_alltable)

                For Each dr In odt_alltable.Rows

                    ' One shared Appearance object is applied to every day that has a timesheet,
                    ' making those days bold.
                    app.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    dateActive = dr("TmDate")
                    UltraCalendarLook1.DaysOfYearLook(dateActive).Appearance = app

                    ' wl_LvType is a form field read later by wp_Retrieve's overtime rules, and
                    ' this loop overwrites it for each row.
                    If Not IsDBNull(dr("lvType_SyscID")) Then
                        wl_LvType = dr("lvType_SyscID")
                    Else
                        wl_LvType = 0
                    End If
                    ' A holiday (Orange) becomes green only when the leave includes holidays. A
                    ' non-holiday with leave always becomes green, and a holiday whose leave
                    ' excludes holidays stays orange. Half-day leave (type 7) adds "(h)" to the
                    ' tag.
                    If Me.UltraCalendarLook1.GetDayLook(dr("TmDate"), True).Appearance.ForeColor = Color.Orange And dr("lvIncludeHoliday") = True And dr("lvID") > 0 Then
                        Me.UltraCalendarLook1.GetDayLook(dr("TmDate"), True).Appearance.ForeColor = Color.Green
                        If wl_LvType = 7 Then
                            Me.UltraCalendarLook1.GetDayLook(dr("TmDate"), True).Tag = dr("lvname") & "(h)"
                        Else
                            Me.UltraCalendarLook1.GetDayLook(dr("TmDate"), True).Tag = dr("lvname")
                        End If
                    ElseIf Me.UltraCalendarLook1.GetDayLook(dr("TmDate"), True).Appearance.ForeColor <> Color.Orange And dr("lvID") > 0 Then
                        Me.UltraCalendarLook1.GetDayLook(dr("TmDate"), True).Appearance.ForeColor = Color.Green
                        If wl_LvType = 7 Then
                            Me.UltraCalendarLook1.GetDayLook(dr("TmDate"), True).Tag = dr("lvname") & "(h)"
                        Else
                            Me.UltraCalendarLook1.GetDayLook(dr("TmDate"), True).Tag = dr("lvname")
                        End If
                    End If

                    ' Rejection is checked only for rows with a status record, and its red
                    ' overrides any leave green set above.
                    If Not IsDBNull(dr("stmID")) Then
                        If dr("tmStatus_SyscID") = eSysChild.Rejected Then
                            Me.UltraCalendarLook1.GetDayLook(dr("tmDate"), True).Appearance.ForeColor = Color.Red
                        End If
                    End If
                Next

                ' With no timesheets in the month, the bold day looks are removed again.
                If odt_alltable.Rows.Count = 0 Then
                    umvmMonth.CalendarLook.DaysOfYearLook.Reset()
                End If
                ' Old appointments are cleared so wp_Retrieve does not add the new employee's
                ' entries on top of the previous ones.
                udvDay.CalendarInfo.Appointments.Clear()
                ' Base hours are loaded before wp_Retrieve, whose overtime rules depend on
                ' wd_BaseHrs.
                wp_GetBaseHours()
                wp_retriveheder()
                wp_Retrieve()
                wstrStickey = umvmMonth.CalendarInfo.ActiveDay.Date
                wp_CountAtt()
                wp_GetExpenseStatus()
                wp_GetOTReason()
                wp_AddTableStyles()
            Else
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
