' Shows one employee's timesheet for the day selected on a month calendar, with the employee and
' project picked from a tree. Loading the form sets the active day from ObjectForm.gdt_SQLDate,
' builds the tree and fills the grids. Selecting a tree node sets wl_EmpID, and wl_ProID from the
' parent node. It then colours the month's days for leave, rejection and holidays and calls
' wp_Retrieve. wp_Retrieve loads the active day's detail rows into odt_DayTable, shows each row as
' a locked appointment, totals the hours and works out overtime. Form-level fields such as
' wl_EmpID, wl_ProID, wl_LvType, odt_alltable and odt_Holiday carry state between these handlers,
' so the tree handler sets them before wp_Retrieve reads them.
Imports System.Data.SqlClient


Partial Public Class frmPMTimesheetDetails
    Inherits System.Windows.Forms.Form
    Implements IMaster

    ''' <summary>
    ''' Builds the day query, reads its rows into the form-level odt_DayTable, turns each detail row
    ''' into an appointment and derives total and overtime hours; any exception is shown in a
    ''' message box and not rethrown, so callers carry on after it.
    ''' </summary>
    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve

        Dim wStr_Query As String = ""
        Dim odt_table As New DataTable
        Dim objcleDayTable As ClsConditionBuilder = New ClsConditionBuilder
        Dim wdr_row As DataRow
        Dim wl_cnt As Long

        Dim wl_date As String
        wl_date = "'" & Format(umvmMonth.CalendarInfo.ActiveDay.Date, "yyyy/MM/dd") & "'"

        Try
            Call wp_Clear()

            ' Both queries are the same except that the unchecked case adds a filter on wl_ProID;
            ' the left joins keep a timesheet header even when it has no detail, project, work,
            ' task or subtask row, and null From/To times are replaced by '00:00' and formatted as
            ' hh:mm.
            If chkShowProject.Checked = True Then
                wStr_Query = " SELECT TimesheetDetail.tmdID AS tmdID,Timesheet.tmID AS tmID, Timesheet.tmDate AS tmDate,TimesheetDetail.TmdNoOfHours AS TmdNoOfHours, Timesheet.tmOTHours AS tmOTHours, Timesheet.empID AS empID,Timesheet.tmNotes AS Notes,TimesheetDetail.tmdtNotes AS tmdtNotes," & ClsFieldParser.FormatTimeField(ClsFieldParser.FieldIsNull("TimeSheetDetail.TmdFromTime", "'00:00'"), ClsFieldParser.TimeFormat.hhmm, ":") & " AS FromTime, " & ClsFieldParser.FormatTimeField(ClsFieldParser.FieldIsNull("TimeSheetDetail.TmdToTime", "'00:00'"), ClsFieldParser.TimeFormat.hhmm, ":") & " AS ToTime,  TimeSheetDetail.PMID AS ProjectID,Project.PMName AS ProjectName, TimesheetDetail.WMID AS WorkID,Work.WMName AS WorkName, TimesheetDetail.TSID AS TaskID,Task.tsName AS TaskName,Task.tsIncludeInWrkHrs, TimesheetDetail.stsID AS SubTaskID, Subtask.stsName AS SubTaskName FROM ((((TimeSheet  LEFT JOIN TimesheetDetail ON TimeSheet.tmID = TimesheetDetail.tmID) LEFT JOIN Project ON TimesheetDetail.PMID = Project.PMID) LEFT JOIN [Work] ON TimesheetDetail.WMID = Work.WMID) LEFT JOIN Task ON TimesheetDetail.TSID = Task.TSID) LEFT JOIN Subtask ON TimesheetDetail.stsID = Subtask.stsID WHERE TimeSheet.empID = " & wl_EmpID
            ElseIf chkShowProject.Checked = False Then
                wStr_Query = " SELECT TimesheetDetail.tmdID AS tmdID,Timesheet.tmID AS tmID, Timesheet.tmDate AS tmDate,TimesheetDetail.TmdNoOfHours AS TmdNoOfHours, Timesheet.tmOTHours AS tmOTHours, Timesheet.empID AS empID,Timesheet.tmNotes AS Notes,TimesheetDetail.tmdtNotes AS tmdtNotes," & ClsFieldParser.FormatTimeField(ClsFieldParser.FieldIsNull("TimeSheetDetail.TmdFromTime", "'00:00'"), ClsFieldParser.TimeFormat.hhmm, ":") & " AS FromTime, " & ClsFieldParser.FormatTimeField(ClsFieldParser.FieldIsNull("TimeSheetDetail.TmdToTime", "'00:00'"), ClsFieldParser.TimeFormat.hhmm, ":") & " AS ToTime,  TimeSheetDetail.PMID AS ProjectID,Project.PMName AS ProjectName, TimesheetDetail.WMID AS WorkID,Work.WMName AS WorkName, TimesheetDetail.TSID AS TaskID,Task.tsName AS TaskName,Task.tsIncludeInWrkHrs, TimesheetDetail.stsID AS SubTaskID, Subtask.stsName AS SubTaskName FROM ((((TimeSheet  LEFT JOIN TimesheetDetail ON TimeSheet.tmID = TimesheetDetail.tmID) LEFT JOIN Project ON TimesheetDetail.PMID = Project.PMID) LEFT JOIN [Work] ON TimesheetDetail.WMID = Work.WMID) LEFT JOIN Task ON TimesheetDetail.TSID = Task.TSID) LEFT JOIN Subtask ON TimesheetDetail.stsID = Subtask.stsID WHERE TimeSheet.empID = " & wl_EmpID & " AND Project.PMID = " & wl_ProID
            End If


            objcleDayTable.BaseQuery = wStr_Query
            ' The date condition is added through ClsConditionBuilder on top of the base query,
            ' using the month view's active day, so the result is limited to that employee's rows
            ' for one date.
            objcleDayTable.Add(" TimeSheet.TmDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, umvmMonth.CalendarInfo.ActiveDay.Date, Nothing, True)

            wStr_Query = objcleDayTable.GetQuery()

            clsDataStore.Access.FillStatement(wStr_Query, odt_DayTable)
            ' These grid fills run before the early returns below, so links, attachments, FTP
            ' files and expenses are refreshed even for a day that yields no usable detail rows.
            Call wp_FillLink()
            Call wp_FillAttachment()
            Call wp_FillFTP()
            Call wp_FillGrdExp()

            ' Only the first row is checked: if its FromTime or TmdID is null, the method stops
            ' here and notes, appointments, totals, overtime and the summary grids are not set by
            ' this call.
            If odt_DayTable.Rows.Count > 0 Then
                If odt_DayTable.Rows(0).IsNull("FromTime") Then
                    Return
                End If
                If odt_DayTable.Rows(0).IsNull("TmdID") Then
                    Return
                End If
            End If

            ' Notes are taken from the first row only; a day with no rows leaves uteNotes
            ' untouched here.
            If odt_DayTable.Rows.Count > 0 Then
                If odt_DayTable.Rows(0).IsNull("Notes") Then
                    uteNotes.Text = ""
                Else
                    uteNotes.Text = odt_DayTable.Rows(0).Item("Notes")
                End If
            End If

            For Each wdr_row In odt_DayTable.Rows
                ' Start and end are the active date plus the time-of-day part of FromTime and
                ' ToTime; for example FromTime "09:30" gives 9 h 30 min, added to midnight of the
                ' active day, so the appointment starts at 09:30 that day.
                Dim wApp_Appointment As Infragistics.Win.UltraWinSchedule.Appointment = New Infragistics.Win.UltraWinSchedule.Appointment(umvmMonth.CalendarInfo.ActiveDay.Date.Add(CDate(wdr_row.Item("FromTime")).TimeOfDay), umvmMonth.CalendarInfo.ActiveDay.Date.Add(CDate(wdr_row.Item("ToTime")).TimeOfDay))
                ' The subject puts task, subtask and work on separate lines, with the project name
                ' in parentheses after the task when the row has one.
                If (IsDBNull(wdr_row.Item("ProjectName")) = True) Then
                    wApp_Appointment.Subject = wdr_row.Item("TaskName") & vbCrLf & wdr_row.Item("SubTaskName") & vbCrLf & wdr_row.Item("WorkName")
                Else
                    wApp_Appointment.Subject = wdr_row.Item("TaskName") & " (" & wdr_row.Item("ProjectName") & ")" & vbCrLf & wdr_row.Item("SubTaskName") & vbCrLf & wdr_row.Item("WorkName")
                End If


                ' DataKey links the appointment back to its row, and Locked is set so it cannot be
                ' changed in the day view.
                wApp_Appointment.DataKey = wdr_row.Item("tshStaticID")
                wApp_Appointment.Locked = True


                ' Each enabled feature (FTP, DMS, links) runs its own COUNT query for this row, so
                ' one row can cost up to three database calls; any non-zero count sets the same
                ' attachment image.
                If BasCommon.FTPEnable = True Then
                    wStr_Query = "SELECT COUNT(tmdID) FROM FtpTimesheetDetail WHERE tmdID = " & wdr_row.Item("tmdID")
                    wl_cnt = clsDataStore.Access.GetSingleValue(wStr_Query)

                    If wl_cnt > 0 Then
                        wApp_Appointment.Appearance.Image = My.Resources.Attachment1
                    End If

                End If
                If BasCommon.DMSEnable = True Then
                    wStr_Query = "SELECT COUNT(tmdID) FROM AttachmentTimesheetDetail WHERE tmdID = " & wdr_row.Item("tmdID")
                    wl_cnt = clsDataStore.Access.GetSingleValue(wStr_Query)

                    If wl_cnt > 0 Then
                        wApp_Appointment.Appearance.Image = My.Resources.Attachment1
                    End If
                End If

                If BasCommon.LinkEnable = True Then
                    wStr_Query = "SELECT COUNT(tmdID) FROM LinkTimesheetDetail WHERE tmdID = " & wdr_row.Item("tmdID")
                    wl_cnt = clsDataStore.Access.GetSingleValue(wStr_Query)

                    If wl_cnt > 0 Then
                        wApp_Appointment.Appearance.Image = My.Resources.Attachment1
                    End If
                End If

                ' Add returns the appointment just added, so its bar colour is set in the same
                ' statement.
                udvDay.CalendarInfo.Appointments.Add(wApp_Appointment).BarColor = Color.DarkGray
            Next
            ' Compute sums TmdNoOfHours over the rows that pass the filter and returns DBNull when
            ' none do, which the IIf turns into 0; the same Compute is evaluated twice.
            wd_TotNoOfhrs = IIf(IsDBNull(odt_DayTable.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE AND tsIncludeInWrkHrs=TRUE")), 0, odt_DayTable.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE AND tsIncludeInWrkHrs=TRUE"))
            lblTotal.Text = "Total hrs   " & wd_TotNoOfhrs
            ' Ot Hours 
            Select Case modLogin.lg_Edition
                Case eLicenseEdition.hrm, eLicenseEdition.tra, eLicenseEdition.prj
                    Exit Select
                Case Else
                    ' wl_LvType is set by the tree selection handler from the last month row it
                    ' read, not from the active day's row.
                    If wl_LvType = SLeaveType.Half Then
                        Dim wd_halfhrs As Double
                        wd_halfhrs = wd_BaseHrs
                        wd_halfhrs = Math.Round(wd_halfhrs / 2, 2)
                        If wd_TotNoOfhrs > wd_halfhrs Then
                            wd_OThrs = Math.Round(wd_TotNoOfhrs - wd_halfhrs, 2)
                            llOtHrs.Text = "OT hrs      " & wd_OThrs
                            llOtHrs.Visible = True
                        End If
                    ElseIf wl_HllID > 0 Or wl_LvID > 0 Or wl_ReqLeave > 0 Then
                        wd_OThrs = Math.Round(wd_TotNoOfhrs, 2)
                        llOtHrs.Text = "OT hrs      " & wd_OThrs
                        llOtHrs.Visible = True
                    ElseIf wd_TotNoOfhrs > wd_BaseHrs Then
                        wd_OThrs = Math.Round(wd_TotNoOfhrs - wd_BaseHrs, 2)
                        llOtHrs.Text = "OT hrs      " & wd_OThrs
                        llOtHrs.Visible = True
                    Else
                    End If

            End Select

            ' The project and task summaries are reached only when the early returns above were
            ' not taken.
            Call wp_FillGridProSummary()
            Call wp_FillGridTaskSummary()

        Catch Ex As Exception
            MsgBox(Ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        Finally
            ' Runs on both success and failure, so the local references are dropped either way.
            wdr_row = Nothing
            objcleDayTable = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Clears the reference to this form held on ObjectForm once the form has closed.
    ''' </summary>
    Private Sub frmPMTimesheetDetails_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ObjectForm.objfrmPMTimesheetDetail = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' The active day is set from ObjectForm.gdt_SQLDate before the labels, wp_DayTable and the
    ''' grid fills read it; GetDay is called with True so that a Day object is returned for that
    ''' date.
    ''' </summary>
    Private Sub frmPMTimesheetDetails_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim wDay As Infragistics.Win.UltraWinSchedule.Day
        Dim _Date As Date
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            wb_Load = True
            _Date = ObjectForm.gdt_SQLDate
            wDay = umvmMonth.CalendarInfo.GetDay(_Date, True)
            umvmMonth.CalendarInfo.ActiveDay = wDay

            umvmMonth.CalendarLook.ActiveDayAppearance.BackColor = Color.Wheat
            Call wp_CheckRightsOnLoad()
            Call wp_CreateTreeView()
            Call wp_IsFTPEnabled()
            lblDate.Text = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "dd")
            lblMonth.Text = MonthName(umvmMonth.CalendarInfo.ActiveDay.Date.Month, True) & " " & umvmMonth.CalendarInfo.ActiveDay.Date.Year
            UltraCalendarInfo1.LogicalDayOffset = defaultLogicalDayOffset
            ' Scrolls the day view so that time slot 18 is the first one visible.
            udvDay.FirstVisibleTimeSlot = udvDay.TimeSlots(18)
            Call wp_DayTable()
            Call wp_ProSummary()
            Call wp_SetControlEdition()
            Call wp_FillLink()
            Call wp_FillAttachment()
            Call wp_FillFTP()
            Call wp_FillGrdExp()
            Call wp_AddTableStyles()
            ' Nodes(0) needs wp_CreateTreeView to have added at least one root node; otherwise the
            ' exception is shown by the Catch below.
            tvPMTimesheet.Nodes(0).Expand()
            tvPMTimesheet.Nodes(0).ExpandAll()
            Call wp_SetIcon()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the employee and project from the chosen node, marks that month's days and reloads the
    ''' day; the wait cursor is set outside the Try and reset after it, and since the Catch swallows
    ''' errors the arrow cursor always comes back.
    ''' </summary>
    Private Sub tvPMTimesheet_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvPMTimesheet.AfterSelect
        Me.Cursor = Cursors.WaitCursor

        Dim wAppearance_RedDay As New Infragistics.Win.Appearance
        Dim wStr_Year As String
        Dim wDat_NewActivDate As Date
        Dim WStr_Query As String
        Dim wdr_row As DataRow

        Try

            ' Leave (green), rejected (red) and holiday (orange) marks from the previous selection are reset here,
            ' while odt_alltable and odt_Holiday still hold the previous rows. Once the tables are
            ' cleared, those day looks can no longer be found.
            For Each wdr_row In odt_alltable.Rows

                If UltraCalendarLook1.GetDayLook(wdr_row.Item("TmDate"), True).Appearance.ForeColor = Color.Green _
                Or UltraCalendarLook1.GetDayLook(wdr_row.Item("TmDate"), True).Appearance.ForeColor = Color.Red Then
                    UltraCalendarLook1.GetDayLook(wdr_row.Item("TmDate"), True).Appearance.ForeColor = Color.Black
                    UltraCalendarLook1.GetDayLook(wdr_row.Item("TmDate"), True).Tag = ""
                End If
            Next
            For Each wdr_row In odt_Holiday.Rows

                If UltraCalendarLook1.GetDayLook(wdr_row.Item("hllDate"), True).Appearance.ForeColor = Color.Orange Then
                    UltraCalendarLook1.GetDayLook(wdr_row.Item("hllDate"), True).Appearance.ForeColor = Color.Black
                    UltraCalendarLook1.GetDayLook(wdr_row.Item("hllDate"), True).Tag = ""
                End If
            Next

            ' The tables are cleared only after the reset loops above have used their old dates.
            odt_Holiday.Clear()
            odt_alltable.Clear()
            lblStatus.Visible = False
            lblStatusApproved.Visible = False
            lblStatusRejected.Visible = False
            ' Only nodes with a numeric Tag are treated as employee nodes; a non-numeric node
            ' skips this block but still clears appointments and calls wp_Retrieve with the
            ' previous wl_EmpID and wl_ProID.
            If IsNumeric(e.Node.Tag) = True Then

                umvmMonth.CalendarLook.DaysOfYearLook.Reset()
                If e.Node.Tag.ToString.Length >= 1 Then
                    ' The parent's Tag without its first character is parsed as the project id, so
                    ' a parent Tag made of one character followed by 25 gives wl_ProID = 25; a
                    ' parent Tag with no digits after that character makes CLng throw.
                    Dim wl_ParentValue As Object = e.Node.Parent.Tag.ToString.Substring(1)
                    wl_ProID = CLng(wl_ParentValue)
                End If

                Dim wl_value As Object = e.Node.Tag.ToString
                wl_EmpID = CLng(wl_value)


                ' This runs before the leave loop, which tests days for orange as holiday marks
                ' when choosing between green and the existing colour.
                Call wp_ActiveHoliday(wi_Month, wl_Year)


                ' Returns one row per timesheet of the employee in wi_Month and wl_Year, ordered
                ' by date; the leave comes from the requested leave when there is one, otherwise
                ' from the timesheet's own leave, and null lvID, lvIncludeHoliday and lvname
                ' become '0'.
                WStr_Query = "SELECT tmdate," & ClsFieldParser.FieldIsNull("lvid", "'0'") & " as lvID, " & ClsFieldParser.FieldIsNull("lvIncludeHoliday", "'0'") & " as lvIncludeHoliday ,tmStatus_SyscID,stmID ,lvType_SyscID, " & ClsFieldParser.FieldIsNull("lvname", "'0'") & "as lvname FROM (SELECT Timesheet.tmdate," & ClsFieldParser.FieldIsNull("RequestLeave.lvID", "Leave.lvID") & "as lvid , " & ClsFieldParser.FieldIsNull("l.lvIncludeHoliday", "leave.lvIncludeHoliday") & "as lvIncludeHoliday ,Timesheet.tmStatus_SyscID,Timesheet.stmID ,Timesheet.lvType_SyscID," & ClsFieldParser.FieldIsNull("l.lvname", "leave.lvname") & "as lvname FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID)  LEFT JOIN Leave as l On RequestLeave.lvID = l.lvID  WHERE Month(TmDate)=" & wi_Month & " AND Timesheet.empID=" & wl_EmpID & " AND Year(TmDate)=" & wl_Year & ")A ORDER By TmDate"
                clsDataStore.Access.FillStatement(WStr_Query, odt_alltable)

                For Each wdr_row In odt_alltable.Rows
                    ' The same Appearance object is assigned to every day with a timesheet, so all
                    ' of them share one bold look.
                    wAppearance_RedDay.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    wDat_NewActivDate = wdr_row.Item("TmDate")

                    UltraCalendarLook1.DaysOfYearLook(wDat_NewActivDate).Appearance = wAppearance_RedDay

                    ' A null leave type becomes 0; the field is shared, so after the loop it holds
                    ' the last row's type for wp_Retrieve's overtime rule.
                    If IsDBNull(wdr_row.Item("lvType_SyscID")) = False Then
                        wl_LvType = wdr_row.Item("lvType_SyscID")
                    Else
                        wl_LvType = 0
                    End If
                    ' A holiday day turns green only when its leave includes holidays; a
                    ' non-holiday day turns green for any leave. In both cases the Tag holds the
                    ' leave name, with "(h)" added for a half-day leave.
                    If (UltraCalendarLook1.GetDayLook(wdr_row.Item("TmDate"), True).Appearance.ForeColor = Color.Orange And wdr_row.Item("lvIncludeHoliday") = True And wdr_row.Item("lvID") > 0) Then
                        UltraCalendarLook1.GetDayLook(wdr_row.Item("TmDate"), True).Appearance.ForeColor = Color.Green
                        If wl_LvType = SLeaveType.Half Then
                            UltraCalendarLook1.GetDayLook(wdr_row.Item("TmDate"), True).Tag = wdr_row.Item("lvname") & "(h)"
                        Else
                            UltraCalendarLook1.GetDayLook(wdr_row.Item("TmDate"), True).Tag = wdr_row.Item("lvname")
                        End If

                    ElseIf UltraCalendarLook1.GetDayLook(wdr_row.Item("TmDate"), True).Appearance.ForeColor <> Color.Orange And wdr_row.Item("lvID") > 0 Then
                        UltraCalendarLook1.GetDayLook(wdr_row.Item("TmDate"), True).Appearance.ForeColor = Color.Green
                        If wl_LvType = SLeaveType.Half Then
                            UltraCalendarLook1.GetDayLook(wdr_row.Item("TmDate"), True).Tag = wdr_row.Item("lvname") & "(h)"
                        Else
                            UltraCalendarLook1.GetDayLook(wdr_row.Item("TmDate"), True).Tag = wdr_row.Item("lvname")
                        End If

                    End If
                    ' Rows with an stmID and a rejected status are coloured red, replacing any
                    ' green set just above.
                    If IsDBNull(wdr_row.Item("stmID")) = False Then
                        If wdr_row.Item("tmStatus_SyscID") = eSysChild.Rejected Then
                            UltraCalendarLook1.GetDayLook(wdr_row.Item("tmDate"), True).Appearance.ForeColor = Color.Red
                        End If

                    End If

                Next
                ' With no timesheet rows for the month, the day looks are reset again.
                If odt_alltable.Rows.Count = 0 Then
                    umvmMonth.CalendarLook.DaysOfYearLook.Reset()
                End If
            End If
            ' Old appointments are removed before wp_Retrieve adds the new day's, and
            ' wp_GetBaseHours runs before it because its overtime rules compare totals with
            ' wd_BaseHrs.
            udvDay.CalendarInfo.Appointments.Clear()
            wp_GetBaseHours()
            Call wp_retriveheder()
            Call wp_Retrieve()
            Dim wDt_date As String
            wDt_date = umvmMonth.CalendarInfo.ActiveDay.Date
            Call wp_CountAtt()
            Call wp_GetExpenseStatus()
            Call wp_GetOTReason()
            Call wp_AddTableStyles()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
