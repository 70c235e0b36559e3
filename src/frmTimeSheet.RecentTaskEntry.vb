' Adds a task picked from the recent-task list to the selected time slot of the active calendar
' day, then saves the day's timesheet. The flow is: check the trial entry limit, the backdate lock
' and the submission status; check that the project, work, task and subtask are still active and
' assigned; check the task's forward-capture flag and look for overlapping times. It then works
' out total and overtime hours and writes the Timesheet header and the unsaved TimeSheetDetail
' rows in one transaction. After saving, it clears and reloads the form's shared day table and
' calendar. wl_Index, odt_RecentTask, odt_DayTable and odt_Temp are form-level state that must be
' set before the call.
Option Strict Off
Option Explicit On

Imports Common


Partial Public Class frmTimeSheet
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "Methods"

    ''' <summary>
    ''' Builds the new entry from row wl_Index of odt_RecentTask and the day view's selected slot
    ''' range. Every failed check shows a message and exits before anything is written. Editions 4
    ''' and 5 save at once with no overtime handling. Other editions compute overtime and either
    ''' save directly or hand over to frmTimeDetails.
    ''' </summary>
    Private Sub wp_AddRecentTask()
        ' Overtime hours for the day. It stays 0 unless one of the baseline rules below sets it,
        ' and it is written to tmOTHours and ortHours.
        Dim ldbl_Hrs2 As Double
        ' Receives the task's tsFwdCapture value, which decides whether a future date may be used.
        Dim lbln_SetShortTask As Boolean
        Dim ldbl_BaseHrs As Double
        Dim ldbl_NoOfHrs As Double
        Dim ldt_From As Date
        Dim ldt_To As Date
        Dim int_ProCount As Integer
        Dim ls_Sql As String
        Dim ls_Note As String
        Dim ls_ProStaticID As String
        Dim ls_Date As String
        ' Created from odt_DayTable up front so it carries the day table's columns. The For Each
        ' loops below reuse the same variable as their loop variable.
        Dim odr_Row As DataRow = odt_DayTable.NewRow
        ' Declared outside the Try so the Catch block can roll it back.
        Dim otrans As New clsDataStore.Access.Transaction
        Dim odr_DayRow As DataRow
        Dim ldbl_Hrs As Double
        Dim ll_Diff As Long
        Dim odlg_Time As frmTimeDetails
        Try
            ' On license type 0 the total number of Timesheet rows is compared with gl_DataLock.
            ' At or above the limit, no entry is added.
            If lg_LicenseType = 0 Then
                Dim ls_Mail As String = ""
                Dim ll_Count As Long
                ls_Sql = "SELECT COUNT(tmDate) FROM Timesheet"
                ll_Count = GetSingleValue(ls_Sql)
                If ll_Count >= gl_DataLock Then
                    ll_Diff = MsgBox("You have reached the maximum limit of 25 trial entries." & vbCrLf &
                          "If you wish to purchase kindly mail us at sales@galbetia.com" & vbCrLf & vbCrLf &
                          "Do you wish to mail now", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "TimeTracker")
                    ' 6 is the MsgBox result for Yes. Only then is a mail message opened through
                    ' gp_ProcessInfo, with a wait cursor while it starts.
                    If ll_Diff = 6 Then
                        ls_Mail = "mailto:sales@galbetia.com?subject=Intersted to buy TimeTracker " & Product_Edition & " Edition"
                        Me.Cursor = Cursors.WaitCursor
                        gp_ProcessInfo(ls_Mail)
                        Me.Cursor = Cursors.Arrow
                    End If
                    ' Leaves whether the user answered Yes or No, so the limit always blocks the
                    ' add.
                    Exit Sub
                End If
            End If
            ' ls_Date is a String here. Under Option Strict Off the comparison with wdt_BackDate
            ' below converts it back to a date.
            ls_Date = CDate(Me.umvmMonth.CalendarInfo.ActiveDay.Date)
            ' A day before wdt_BackDate is blocked unless wb_CanEdit is set or the rejected-status
            ' label is showing, since either one lifts the lock.
            If ls_Date < wdt_BackDate And wb_CanEdit = False And lblStatusRejected.Visible = False Then
                MsgBox("Timesheet is locked for backdated entry", vbCritical, "TimeTracker")
                Exit Sub
            ElseIf wl_StatusID = 4 Or wl_StatusID = 6 Then
                MsgBox("Timesheet is already Submitted/Approved, hence cannot be modified", vbCritical, "TimeTracker")
                Exit Sub
            Else
                'check for task deactivation
                If odt_RecentTask.Rows(wl_Index).Item("ProjectID") <> 0 Then
                    'to show an information message if the user tries to select a deactivated project
                    '================================================================================
                    ls_Sql = "SELECT SUM(ProjectCount) FROM " &
                             "(" &
                             "SELECT COUNT(1) AS ProjectCount FROM EmployeeProject EP LEFT JOIN Project P ON P.pmID=EP.pmid" &
                             " WHERE P.PmIsActive = " & ClsValueParser.BooleanValue(True) & " And EP.pmid =" & odt_RecentTask.Rows(wl_Index).Item("ProjectID") &
                             " And EP.empid =" & ObjectForm.gl_EmpID &
                             " UNION ALL " &
                             "SELECT COUNT(1) AS ProjectCount FROM project WHERE EMPID=" & ObjectForm.gl_EmpID & " AND PMID=" & odt_RecentTask.Rows(wl_Index).Item("ProjectID") &
                             ")A"


                    ' The query adds two counts: rows linking this employee to this project while
                    ' the project is active, and project rows whose EMPID is this employee. A
                    ' total of 0 from both means the project cannot be used. A project ID of 0
                    ' skips the project and work checks.
                    int_ProCount = GetSingleValue(ls_Sql)
                    If int_ProCount = 0 Then
                        MsgBox("The selected Project : " & odt_RecentTask.Rows(wl_Index).Item("ProjectName") & ", is either Deactivated or Unassigned", MsgBoxStyle.Critical)
                        Exit Sub
                    End If


                    ' The work item is checked only when both the project and the work ID are
                    ' non-zero. Only its active flag is tested.
                    If odt_RecentTask.Rows(wl_Index).Item("WorkID") <> 0 Then
                        ls_Sql = "SELECT COUNT(1) FROM WORK WHERE WMIsActive=" & ClsValueParser.BooleanValue(True) & "  AND WMID=" & odt_RecentTask.Rows(wl_Index).Item("WorkID") & ""
                        int_ProCount = GetSingleValue(ls_Sql)
                        If int_ProCount = 0 Then
                            MsgBox("The selected Work : " & odt_RecentTask.Rows(wl_Index).Item("WorkName") & ", is either Deactivated or Unassigned", MsgBoxStyle.Critical)
                            Exit Sub
                        End If
                    End If
                End If

                ' The task check runs whatever the project ID is, and a TaskID of 0 skips it along
                ' with the subtask check.
                If odt_RecentTask.Rows(wl_Index).Item("TaskID") <> 0 Then

                    ' Passes only when an EmployeeTask row ties this employee to the task and the
                    ' task is active.
                    ls_Sql = "SELECT COUNT(1) FROM EmployeeTask ET" &
                             " LEFT JOIN Task T ON  ET.tsID=T.tsid WHERE T.tsIsActive= " & ClsValueParser.BooleanValue(True) & " And ET.tsid =" & odt_RecentTask.Rows(wl_Index).Item("TaskID") &
                             " And ET.empid =" & ObjectForm.gl_EmpID

                    int_ProCount = GetSingleValue(ls_Sql)
                    If int_ProCount = 0 Then
                        MsgBox("The selected Task : " & odt_RecentTask.Rows(wl_Index).Item("TaskName") & ", is either Deactivated or Unassigned", MsgBoxStyle.Critical)
                        Exit Sub
                    End If

                    ' Subtasks are checked for being active only. They are not checked for
                    ' assignment to the employee.
                    If odt_RecentTask.Rows(wl_Index).Item("SubTaskID") <> 0 Then
                        ls_Sql = "SELECT COUNT(1) FROM SUBTASK WHERE STSISACTIVE = " & ClsValueParser.BooleanValue(True) & " AND STSID=" & odt_RecentTask.Rows(wl_Index).Item("SubTaskID") & ""
                        int_ProCount = GetSingleValue(ls_Sql)
                        If int_ProCount = 0 Then
                            MsgBox("The selected SubTask : " & odt_RecentTask.Rows(wl_Index).Item("SubTaskName") & ", is either Deactivated or Unassigned", MsgBoxStyle.Critical)
                            Exit Sub
                        End If
                    End If

                End If

                ' Runs even when TaskID is 0. A False tsFwdCapture together with an active day
                ' after today rejects the entry, and only the date part is compared.
                ls_Sql = "SELECT tsFwdCapture FROM Task WHERE tsID = " & odt_RecentTask.Rows(wl_Index).Item("TaskID")
                lbln_SetShortTask = GetSingleValue(ls_Sql)
                'change in the calendar active day do not consider the time.
                If lbln_SetShortTask = False And umvmMonth.CalendarInfo.ActiveDay.Date > Today Then
                    MsgBox("The Task cannot be forward capture", MsgBoxStyle.Critical, "TimeTracker")
                    Exit Sub
                End If

                ' The candidate row goes into a copy, so the overlap check and the first hour
                ' total never touch odt_DayTable.
                odt_Temp = odt_DayTable.Copy

                'get static ID for base project
                ls_ProStaticID = odt_RecentTask.Rows(wl_Index).Item("TshStaticID")

                '============================temp row detail==============================='
                ldt_From = FormatDateTime(udvDay.SelectedTimeSlotRange.StartDateTime, DateFormat.ShortTime)
                ' Both ends keep only the time of day. The date part comes from the active
                ' calendar day when saving.
                ldt_To = FormatDateTime(udvDay.SelectedTimeSlotRange.EndDateTime, DateFormat.ShortTime)

                ' The end time is moved forward one minute unless it is exactly 11:59 PM. For
                ' example, 9:00 AM to 9:59 AM becomes 9:00 AM to 10:00 AM, so a full hour counts
                ' as 60 minutes.
                If ldt_To <> "11:59:00 PM" Then
                    ldt_To = ldt_To.AddMinutes(1)
                End If

                ' Minutes are turned into hours rounded to two places. For example, 9:00 to 10:00
                ' gives 60 minutes, which is 1.00 hour, and 9:00 to 9:45 gives 0.75.
                ldbl_NoOfHrs = DateDiff(DateInterval.Minute, ldt_From, ldt_To)
                ldbl_NoOfHrs = Math.Round((ldbl_NoOfHrs / 60), 2)

                ' The candidate row copies the recent task's IDs, names, notes and work-hours
                ' flag, so the overlap check and totals can see it.
                odr_DayRow = odt_Temp.NewRow
                odr_DayRow.Item("FromTime") = ldt_From
                odr_DayRow.Item("ToTime") = ldt_To
                odr_DayRow.Item("TmdNoOfHours") = ldbl_NoOfHrs
                odr_DayRow.Item("ProjectID") = odt_RecentTask.Rows(wl_Index).Item("ProjectID")
                odr_DayRow.Item("ProjectName") = odt_RecentTask.Rows(wl_Index).Item("ProjectName")
                odr_DayRow.Item("TaskID") = odt_RecentTask.Rows(wl_Index).Item("TaskID")
                odr_DayRow.Item("TaskName") = odt_RecentTask.Rows(wl_Index).Item("TaskName")
                odr_DayRow.Item("SubTaskID") = odt_RecentTask.Rows(wl_Index).Item("SubtaskID")
                odr_DayRow.Item("SubTaskName") = odt_RecentTask.Rows(wl_Index).Item("SubTaskName")
                odr_DayRow.Item("WorkID") = odt_RecentTask.Rows(wl_Index).Item("WorkID")
                odr_DayRow.Item("WorkName") = odt_RecentTask.Rows(wl_Index).Item("WorkName")
                odr_DayRow.Item("tmdtNotes") = odt_RecentTask.Rows(wl_Index).Item("tmdtNotes")
                odr_DayRow.Item("tsIncludeInWrkHrs") = odt_RecentTask.Rows(wl_Index).Item("tsIncludeInWrkHrs")
                odt_Temp.Rows.Add(odr_DayRow)
                ' The overlap check is called once the copy holds the new row. A True result ends
                ' the add with nothing saved.
                If wf_CheckDuplicateTime() = True Then
                    Exit Sub
                End If

                ' Sums hours of rows that are not deleted and count toward work hours, including
                ' the candidate. An empty result gives DBNull, which becomes 0.
                ldbl_Hrs = CDbl(IIf(IsDBNull(odt_Temp.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE AND tsIncludeInWrkHrs=TRUE")), 0, odt_Temp.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE AND tsIncludeInWrkHrs=TRUE")))

                ' Editions 4 and 5 add the row to odt_DayTable and save at once, skipping the
                ' baseline and overtime logic. Any other edition falls through to the overtime
                ' rules below.
                Select Case lg_Edition
                    Case 4, 5

                        odr_Row.Item("FromTime") = ldt_From
                        odr_Row.Item("ToTime") = ldt_To
                        odr_Row.Item("TmdNoOfHours") = ldbl_NoOfHrs
                        odr_Row.Item("ProjectID") = odt_RecentTask.Rows(wl_Index).Item("ProjectID")
                        odr_Row.Item("ProjectName") = odt_RecentTask.Rows(wl_Index).Item("ProjectName")
                        odr_Row.Item("TaskID") = odt_RecentTask.Rows(wl_Index).Item("TaskID")
                        odr_Row.Item("TaskName") = odt_RecentTask.Rows(wl_Index).Item("TaskName")
                        odr_Row.Item("SubTaskID") = odt_RecentTask.Rows(wl_Index).Item("SubtaskID")
                        odr_Row.Item("SubTaskName") = odt_RecentTask.Rows(wl_Index).Item("SubTaskName")
                        odr_Row.Item("WorkID") = odt_RecentTask.Rows(wl_Index).Item("WorkID")
                        odr_Row.Item("WorkName") = odt_RecentTask.Rows(wl_Index).Item("WorkName")
                        odr_Row.Item("tmdtNotes") = odt_RecentTask.Rows(wl_Index).Item("tmdtNotes")
                        odr_Row.Item("tsIncludeInWrkHrs") = odt_RecentTask.Rows(wl_Index).Item("tsIncludeInWrkHrs")
                        odt_DayTable.Rows.Add(odr_Row)

                        ' Recomputed from odt_DayTable, which now holds the new row, so the header
                        ' total matches what is being saved.
                        ldbl_Hrs = CDbl(IIf(IsDBNull(odt_DayTable.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE AND tsIncludeInWrkHrs=TRUE")), 0, odt_DayTable.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE AND tsIncludeInWrkHrs=TRUE")))

                        otrans.BeginTransaction()
                        ls_Date = "'" & Format(CDate(umvmMonth.CalendarInfo.ActiveDay.Date), "yyyy-MM-dd") & "'"

                        ' wl_TmID 0 means the day has no Timesheet header yet, so one is inserted.
                        ' Otherwise the existing header and its overtime reason row are updated.
                        If wl_TmID = 0 Then

                            ' On this path ldbl_Hrs2 has never been assigned, so overtime is
                            ' written as 0. Numbers use the invariant culture so the decimal
                            ' separator is a period.
                            ls_Sql = "INSERT INTO Timesheet(tmDate,tmOTHours,tmNoOfHours,empID,hllID,rlID)" &
                                     " VALUES(" & ls_Date & "," & ldbl_Hrs2.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & ldbl_Hrs.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & ObjectForm.gl_EmpID & "," & wl_HllID & "," & wl_ReqLeave & ")"
                            ' The new header ID is stored in wl_TmID so the detail inserts below
                            ' link to it.
                            wl_TmID = otrans.InsertStatement(ls_Sql)

                        Else
                            ls_Sql = "UPDATE Timesheet SET tmOTHours = " & ldbl_Hrs2.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", tmNoOfHours = " & ldbl_Hrs.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",hllID = " & wl_HllID & ", rlID = " & wl_ReqLeave &
                                   " WHERE tmID = " & wl_TmID
                            otrans.UpdateStatement(ls_Sql)

                            ' Keeps the overtime hours on the day's OTReasonTimesheet row in step
                            ' with the header.
                            ls_Sql = "UPDATE OTReasonTimesheet SET  ortHours = " & ldbl_Hrs2.ToString(System.Globalization.CultureInfo.InvariantCulture) & " WHERE tmID = " & wl_TmID
                            otrans.UpdateStatement(ls_Sql)

                        End If

                        'THE FIRST PARAMETER OF THE SQL IS A BLANK STRING BECOZ WE WHNT TO SAVE THE WMID, PMID & SUBTASKID AS 'NULL' SINCE THE RELEATIONSHIP IS DONE IN THE ID FIELDS NOT THE NAME FIELDS
                        'AND ALSO SINCE IF THERE IS A BLANK..A COMMA THERE I'VE ADDED A BLANK STRING SO YOU CAN SEE BETTER
                        For Each odr_Row In odt_DayTable.Rows
                            ' Only rows with TmID 0 have not been saved yet. Rows loaded from the
                            ' database are skipped, so earlier entries are not inserted twice.
                            If odr_Row.Item("TmID") = 0 Then
                                ls_Note = odr_Row.Item("tmdtNotes")
                                ' Single quotes in the notes are doubled so the text stays inside
                                ' its SQL string literal.
                                ls_Note = ls_Note.Replace("'", "''")
                                ls_Sql = " INSERT INTO TimeSheetDetail(tmID,PMID,WMID,tsID,stsID,TmdFromTime, TmdToTime,TmdNoOfHours,tmdtNotes)" &
                                                     " VALUES(" & wl_TmID & "," & odr_Row.Item("ProjectID") & "," & "" & odr_Row.Item("WorkID") & "," & odr_Row.Item("TaskID") & "," & "" & odr_Row.Item("SubTaskID") & "," & "'" & FormatDateTime(odr_Row.Item("FromTime"), DateFormat.ShortTime) & "'," & "'" & FormatDateTime(odr_Row.Item("ToTime"), DateFormat.ShortTime) & "'," & "" & Convert.ToString(odr_Row.Item("TmdNoOfHours"), System.Globalization.CultureInfo.InvariantCulture) & ",'" & ls_Note & "')"
                                otrans.InsertStatement(ls_Sql)
                            End If
                        Next

                        ' Header and detail writes are committed together. A failure before this
                        ' point reaches the Catch block, which rolls back.
                        otrans.CommitTransaction()

                        udvDay.CalendarInfo.Appointments.Clear()
                        ' The in-memory rows are discarded so the calls below rebuild the day only
                        ' from what is now stored.
                        odt_DayTable.Clear()

                        'Retrieve timesheet detail from the database
                        wp_Retrieve()

                        'Get time ID
                        wp_GetTmID()

                        'Get contents and show appointment
                        wp_Appearance()

                        wp_UpdateForgotTms()
                        wp_AddTableStyles()

                        ' Leaves here so the overtime logic below never runs for these editions.
                        Exit Sub
                    Case Else

                End Select

                'Check if on annual leave, sick leave, or maternity leave, then no need for other validation

                If wl_LvType = 7 Then
                    ' The baseline is halved when wl_LvType is 7. For example, a base of 8 gives
                    ' 4, and 5.5 hours logged gives 1.5 hours of overtime.
                    ldbl_BaseHrs = wd_BaseHrs / 2
                    ldbl_BaseHrs = Math.Round(ldbl_BaseHrs, 2)
                    If ldbl_Hrs > ldbl_BaseHrs Then
                        ldbl_Hrs2 = ldbl_Hrs - ldbl_BaseHrs
                        ldbl_Hrs2 = Math.Round(ldbl_Hrs2, 2)
                    End If
                ElseIf wl_HllID > 0 Or wl_LvID > 0 Or wl_ReqLeave > 0 Then
                    ' With a holiday, leave or requested leave ID set, all hours count as
                    ' overtime. For example, 3 hours logged gives 3 hours of overtime.
                    ldbl_Hrs2 = Math.Round(ldbl_Hrs, 2)
                Else
                    ' Normal day: for example, 7.5 existing hours plus 1 new hour gives 8.5, which
                    ' against a base of 8 leaves 0.5 overtime. At or under the base, overtime
                    ' stays 0.
                    If ldbl_Hrs > wd_BaseHrs Then
                        ldbl_BaseHrs = wd_BaseHrs
                        ldbl_Hrs2 = ldbl_Hrs - ldbl_BaseHrs
                        ldbl_Hrs2 = Math.Round(ldbl_Hrs2, 2)
                    End If
                End If



                ' Overtime only needs confirming when the overtime-reason label is hidden. If it
                ' is showing, the else branch saves directly.
                If ldbl_Hrs2 > 0 And lblOvertimeReason.Visible = False Then

                    ll_Diff = odt_Temp.Rows.Count - 1

                    ' Answering No leaves the method with nothing added or saved.
                    If MessageBox.Show("Number of hours exceeded the base line hours " & vbCrLf & "Do you wish to continue ?", "About to continue", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes Then
                        ' The dialog gets the form's shared tables, calendar controls, leave and
                        ' holiday IDs and the overtime hours. odt_OTTmp is odt_Temp, the only
                        ' place the new row exists on this path, and this method writes nothing to
                        ' the database itself here.
                        odlg_Time = New frmTimeDetails
                        With odlg_Time
                            .StaticID = 0
                            .odt_TimeDetails = Me.odt_DayTable
                            .odt_ProSum = Me.odt_ProSummary
                            .odt_TaskSum = Me.odt_TaskSummary
                            .o_Dayview = Me.udvDay
                            .o_MonthView = Me.umvmMonth
                            .wl_EmployeeID = ObjectForm.gl_EmpID
                            .HolidayID = wl_HllID
                            .ReqLeaveID = wl_ReqLeave
                            .LeaveID = wl_LvID
                            .HalfDay = wl_LvType
                            .OTHrs = ldbl_Hrs2
                            .odt_OTTmp = odt_Temp
                            .ShowDialog()
                        End With

                        ' After the dialog closes, the day is cleared and reloaded from the
                        ' database, whatever the dialog did.
                        udvDay.CalendarInfo.Appointments.Clear()
                        odt_DayTable.Clear()
                        'Retrieve timesheet detail from the database
                        wp_Retrieve()
                        'Get time ID
                        wp_GetTmID()
                        'Get contents and show appointment
                        wp_Appearance()

                        'THIS FUNCTION IS IS CALLED TO GET THE OTREASON OF THE EMPLOYEE (IF OVERTIME IS IS ENTERED) AND STORE IT IN THE POSTPOSED VARIABLES FOR FUTURE USE.
                        wp_GetOTReason()
                        ' After the reload the edit and delete actions are disabled and the
                        ' open-attachment item is hidden, so no row counts as selected.
                        wp_AddTableStyles()
                        'DISABLE THE BUTTONS
                        btnEdit.Enabled = False
                        btnDelete.Enabled = False

                        tsmEdit.Enabled = False
                        tsmDelete.Enabled = False
                        tsmOpenAtt.Visible = False
                        Exit Sub
                    End If
                Else


                    ' Reached when there is no overtime, or when the overtime-reason label is
                    ' already showing. The new row goes straight into odt_DayTable.
                    odr_Row.Item("FromTime") = ldt_From
                    odr_Row.Item("ToTime") = ldt_To
                    odr_Row.Item("TmdNoOfHours") = ldbl_NoOfHrs
                    odr_Row.Item("ProjectID") = odt_RecentTask.Rows(wl_Index).Item("ProjectID")
                    odr_Row.Item("ProjectName") = odt_RecentTask.Rows(wl_Index).Item("ProjectName")
                    odr_Row.Item("TaskID") = odt_RecentTask.Rows(wl_Index).Item("TaskID")
                    odr_Row.Item("TaskName") = odt_RecentTask.Rows(wl_Index).Item("TaskName")
                    odr_Row.Item("SubTaskID") = odt_RecentTask.Rows(wl_Index).Item("SubtaskID")
                    odr_Row.Item("SubTaskName") = odt_RecentTask.Rows(wl_Index).Item("SubTaskName")
                    odr_Row.Item("WorkID") = odt_RecentTask.Rows(wl_Index).Item("WorkID")
                    odr_Row.Item("WorkName") = odt_RecentTask.Rows(wl_Index).Item("WorkName")
                    odr_Row.Item("tmdtNotes") = odt_RecentTask.Rows(wl_Index).Item("tmdtNotes")
                    odr_Row.Item("tsIncludeInWrkHrs") = odt_RecentTask.Rows(wl_Index).Item("tsIncludeInWrkHrs")
                    odt_DayTable.Rows.Add(odr_Row)

                    ' The total now comes from odt_DayTable with the new row. DBNull becomes 0 as
                    ' before.
                    ldbl_Hrs = CDbl(IIf(IsDBNull(odt_DayTable.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE AND tsIncludeInWrkHrs=TRUE")), 0, odt_DayTable.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE AND tsIncludeInWrkHrs=TRUE")))

                    'Check if on annual leave, sick leave, or maternity leave, then no need for other validation
                    If wl_LvType = 7 Then
                        ' Overtime is worked out again from the day table total using the same
                        ' three rules as above. ldbl_Hrs2 keeps its earlier value unless a rule
                        ' assigns it.
                        ldbl_BaseHrs = wd_BaseHrs / 2
                        ldbl_BaseHrs = Math.Round(ldbl_BaseHrs, 2)
                        If ldbl_Hrs > ldbl_BaseHrs Then
                            ldbl_Hrs2 = ldbl_Hrs - ldbl_BaseHrs
                            ldbl_Hrs2 = Math.Round(ldbl_Hrs2, 2)
                        End If
                    ElseIf wl_HllID > 0 Or wl_LvID > 0 Or wl_ReqLeave > 0 Then
                        ldbl_Hrs2 = Math.Round(ldbl_Hrs, 2)
                    Else
                        ldbl_BaseHrs = wd_BaseHrs
                        If ldbl_Hrs > ldbl_BaseHrs Then
                            ldbl_Hrs2 = ldbl_Hrs - ldbl_BaseHrs
                            ldbl_Hrs2 = Math.Round(ldbl_Hrs2, 2)
                        End If
                    End If


                    ' The date is written as a quoted yyyy-MM-dd literal from the active calendar
                    ' day.
                    otrans.BeginTransaction()

                    ls_Date = "'" & Format(CDate(umvmMonth.CalendarInfo.ActiveDay.Date), "yyyy-MM-dd") & "'"

                    ' Same header rule: insert when the day has no header yet, otherwise update
                    ' the header and its overtime reason hours.
                    If wl_TmID = 0 Then

                        ls_Sql = "INSERT INTO Timesheet(tmDate,tmOTHours,tmNoOfHours,empID,hllID,rlID)" &
                                 " VALUES(" & ls_Date & "," & ldbl_Hrs2.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & ldbl_Hrs.ToString(System.Globalization.CultureInfo.InvariantCulture) & "," & ObjectForm.gl_EmpID & "," & wl_HllID & "," & wl_ReqLeave & ")"
                        ' The returned ID is kept in wl_TmID so the detail rows and later calls
                        ' use the new header.
                        wl_TmID = otrans.InsertStatement(ls_Sql)

                    Else

                        ls_Sql = "UPDATE Timesheet SET tmOTHours = " & ldbl_Hrs2.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", tmNoOfHours = " & ldbl_Hrs.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",hllID = " & wl_HllID & ", rlID = " & wl_ReqLeave &
                               " WHERE tmID = " & wl_TmID
                        otrans.UpdateStatement(ls_Sql)

                        ls_Sql = "UPDATE OTReasonTimesheet SET  ortHours = " & ldbl_Hrs2.ToString(System.Globalization.CultureInfo.InvariantCulture) & " WHERE tmID = " & wl_TmID
                        otrans.UpdateStatement(ls_Sql)

                    End If

                    'THE FIRST PARAMETER OF THE SQL IS A BLANK STRING BECOZ WE WHNT TO SAVE THE WMID, PMID & SUBTASKID AS 'NULL' SINCE THE RELEATIONSHIP IS DONE IN THE ID FIELDS NOT THE NAME FIELDS
                    'AND ALSO SINCE IF THERE IS A BLANK..A COMMA THERE I'VE ADDED A BLANK STRING SO YOU CAN SEE BETTER
                    For Each odr_Row In odt_DayTable.Rows
                        ' Inserts only rows not yet saved (TmID 0), with the same quoting and
                        ' invariant number format as the edition 4 and 5 path.
                        If odr_Row.Item("TmID") = 0 Then
                            ls_Note = odr_Row.Item("tmdtNotes")
                            ls_Note = ls_Note.Replace("'", "''")
                            ls_Sql = " INSERT INTO TimeSheetDetail(tmID,PMID,WMID,tsID,stsID,TmdFromTime, TmdToTime,TmdNoOfHours,tmdtNotes)" &
                                                 " VALUES(" & wl_TmID & "," & odr_Row.Item("ProjectID") & "," & "" & odr_Row.Item("WorkID") & "," & odr_Row.Item("TaskID") & "," & "" & odr_Row.Item("SubTaskID") & "," & "'" & FormatDateTime(odr_Row.Item("FromTime"), DateFormat.ShortTime) & "'," & "'" & FormatDateTime(odr_Row.Item("ToTime"), DateFormat.ShortTime) & "'," & "" & Convert.ToString(odr_Row.Item("TmdNoOfHours"), System.Globalization.CultureInfo.InvariantCulture) & ",'" & ls_Note & "')"
                            otrans.InsertStatement(ls_Sql)
                        End If
                    Next

                    ' Header and details are committed together before the form's tables are
                    ' rebuilt.
                    otrans.CommitTransaction()

                    udvDay.CalendarInfo.Appointments.Clear()
                    ' The in-memory rows are dropped so that the reload that follows is the only
                    ' source of the day's rows.
                    odt_DayTable.Clear()

                    'Retrieve timesheet detail from the database
                    wp_Retrieve()

                    'Get time ID
                    wp_GetTmID()

                    'Get contents and show appointment
                    wp_Appearance()

                    ' Same refresh order as the edition 4 and 5 path after the retrieve,
                    ' appearance and ID calls.
                    wp_UpdateForgotTms()
                    wp_AddTableStyles()

                End If

            End If

        Catch ex As Exception
            ' Any exception, including one from a validation query, lands here. The transaction is
            ' rolled back and the message is shown.
            otrans.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub


#End Region
End Class
