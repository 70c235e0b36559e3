' Loads one employee's timesheet detail rows for a single day and shows each one as a locked
' appointment in the day view. It then totals the hours and, for some editions, works out
' overtime. wp_RetrieveToday picks the date from the form's load mode and builds the query through
' ClsConditionBuilder. It fills the form-level odt_DayTable and builds one appointment per row,
' joining project, work, task, subtask and note text in a pattern chosen by lg_Edition. The
' results land in form-level state (wd_TotNoOfhrs, wd_OThrs and the labels), and the two summary
' grids are refilled last from the filled table.
Imports Microsoft.Office.Interop
Imports Infragistics.Win.UltraWinGrid

Partial Public Class frmTimeSheet
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Two early exits, on a null FromTime or a null TmdID in the first row, skip the appointments,
    ''' totals, overtime label and summary grids, so those keep whatever they showed before.
    ''' </summary>
    Private Sub wp_RetrieveToday()
        Dim lo_DayRow As DataRow
        Dim ld_TotalSum As Double
        Dim ll_Count As Long
        Dim lp_Dt As New ClsConditionBuilder
        Dim ld_DateValue As Object
        Dim ls_SQL As String
        Dim lapp_Save As Infragistics.Win.UltraWinSchedule.Appointment
        Dim lex_Err As Exception

        Try
            ' The date comes from _LoadForm. MonthView uses this form's own month control.
            ' MonthLoad uses the month view form: the day of its first selected appointment, or
            ' its active day when none is selected. Every other mode uses today.
            Select Case _LoadForm
                Case eLoadType.MonthView
                    ld_DateValue = umvmMonth.CalendarInfo.ActiveDay.Date

                Case eLoadType.MonthLoad
                    If ObjectForm.objfrmMonthview.UmvsMonthview.CalendarInfo.SelectedAppointments.Count > 0 Then
                        ld_DateValue = ObjectForm.objfrmMonthview.UmvsMonthview.CalendarInfo.SelectedAppointments.Item(0).Day.Date
                        ' Only the selected-appointment branch copies the date into lblDateRange
                        ' and selects the same day in umvmMonth, so both calendars point at one
                        ' day.
                        lblDateRange.Text = ObjectForm.objfrmMonthview.UmvsMonthview.CalendarInfo.SelectedAppointments.Item(0).Day.Date
                        umvmMonth.CalendarInfo.GetDay(CDate(ld_DateValue), True).Selected = True
                    Else
                        ld_DateValue = ObjectForm.objfrmMonthview.UmvsMonthview.CalendarInfo.ActiveDay.Date
                    End If

                Case Else
                    ld_DateValue = Today
            End Select

            ' Left joins from TimesheetDetail keep a detail row even when its project, work, task
            ' or subtask is missing, and those names then come back null. The subject logic below
            ' branches on exactly these nulls. The WHERE on TimeSheet.empID drops detail rows with
            ' no matching header. Null from and to times become '00:00' before they are formatted
            ' as hh:mm.
            ls_SQL = " SELECT TimesheetDetail.tmdID AS tmdID,Timesheet.tmID AS tmID, Timesheet.tmDate AS tmDate," & _
                    "TimesheetDetail.TmdNoOfHours AS TmdNoOfHours, Timesheet.tmOTHours AS tmOTHours, Timesheet.empID AS empID,Timesheet.tmNotes AS Notes,TimesheetDetail.tmdtNotes AS tmdtNotes, " & _
                    ClsFieldParser.FormatTimeField(ClsFieldParser.FieldIsNull("TimeSheetDetail.TmdFromTime", "'00:00'"), ClsFieldParser.TimeFormat.hhmm, ":") & " AS FromTime," & _
                    ClsFieldParser.FormatTimeField(ClsFieldParser.FieldIsNull("TimesheetDetail.TmdToTime", "'00:00'"), ClsFieldParser.TimeFormat.hhmm, ":") & " AS ToTime, " & _
                    "TimeSheetDetail.PMID AS ProjectID,Project.PMName AS ProjectName, TimesheetDetail.WMID AS WorkID,Work.WMName AS WorkName, TimesheetDetail.TSID AS TaskID,Task.tsName AS TaskName,Task.tsIncludeInWrkHrs, " & _
                    "TimesheetDetail.stsID AS SubTaskID, Subtask.stsName AS SubTaskName " & _
                    "FROM (((( TimesheetDetail LEFT JOIN  TimeSheet ON TimeSheet.tmID = TimesheetDetail.tmID) LEFT JOIN Project ON TimesheetDetail.PMID = Project.PMID) LEFT JOIN [Work] ON TimesheetDetail.WMID = Work.WMID) LEFT JOIN Task ON TimesheetDetail.TSID = Task.TSID) LEFT JOIN Subtask ON TimesheetDetail.stsID = Subtask.stsID WHERE TimeSheet.empID = " & ObjectForm.gl_EmpID

            lp_Dt.BaseQuery = ls_SQL

            ' The day is applied as an equality condition on TmDate and typed as a date, rather
            ' than being concatenated into ls_SQL like the employee id.
            lp_Dt.Add(" TimeSheet.TmDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, ld_DateValue, Nothing, True)

            ls_SQL = lp_Dt.GetQuery

            ' The result lands in the form-level odt_DayTable, which the totals below and the
            ' summary grid fills read.
            clsDataStore.Access.FillStatement(ls_SQL, odt_DayTable)
            If odt_DayTable.Rows.Count > 0 Then
                ' This exit happens before uteNotes is touched, so the notes box keeps its
                ' previous text.
                If odt_DayTable.Rows(0).IsNull("FromTime") Then Exit Sub
            End If

            ' The day's header notes are taken from the first row only; a null becomes an empty
            ' box.
            If odt_DayTable.Rows.Count > 0 Then
                If odt_DayTable.Rows(0).IsNull("Notes") Then
                    uteNotes.Text = ""
                Else
                    uteNotes.Text = odt_DayTable.Rows(0).Item("Notes")
                End If
                If odt_DayTable.Rows(0).IsNull("TmdID") Then Exit Sub
            End If

            For Each lo_DayRow In odt_DayTable.Rows

                ' The row's formatted FromTime and ToTime values set the appointment's start and
                ' end.
                lapp_Save = New Infragistics.Win.UltraWinSchedule.Appointment(lo_DayRow.Item("FromTime"), lo_DayRow.Item("ToTime"))
                ' Each edition group builds the subject differently. Notes are cut to their first
                ' 50 characters with Mid. For example, in the Build, Space or Enterprise group,
                ' project "Alpha" with notes "Call" gives "Alpha:Call".
                Select Case lg_Edition

                    Case eEdition.Build, eEdition.Space, eEdition.Enterprise

                        If Not IsDBNull(lo_DayRow.Item("ProjectName")) And Not IsDBNull(lo_DayRow.Item("tmdtNotes")) Then
                            If lo_DayRow.Item("tmdtNotes") <> "" Then
                                lapp_Save.Subject = lo_DayRow.Item("ProjectName") & ":" & Mid(lo_DayRow.Item("tmdtNotes"), 1, 50)
                            Else
                                lapp_Save.Subject = lo_DayRow.Item("ProjectName") & Mid(lo_DayRow.Item("tmdtNotes"), 1, 50)
                            End If

                        Else
                            ' Reached when the project or the notes are null. Notes are added
                            ' after a project name with no colon. A task-only subject gets a colon
                            ' only when the notes are non-empty. When both project and task are
                            ' null, Subject is never set.
                            If Not IsDBNull(lo_DayRow.Item("ProjectName")) Then
                                lapp_Save.Subject = lo_DayRow.Item("ProjectName") & Mid(lo_DayRow.Item("tmdtNotes").ToString(), 1, 50)
                            ElseIf Not IsDBNull(lo_DayRow.Item("TaskName")) Then
                                lapp_Save.Subject = lo_DayRow.Item("TaskName") & IIf(lo_DayRow.Item("tmdtNotes").ToString() <> "", ":", "") & Mid(lo_DayRow.Item("tmdtNotes").ToString(), 1, 50)
                            End If
                        End If

                    ' This group puts the task after the project, e.g. "Alpha:Design:Call". With
                    ' no project, the task leads; it stands alone when the notes are empty.
                    Case eEdition.Workgroup, eEdition.Lite, eEdition.Plus

                        If Not IsDBNull(lo_DayRow.Item("ProjectName")) And Not IsDBNull(lo_DayRow.Item("tmdtNotes")) Then
                            If lo_DayRow.Item("tmdtNotes") <> "" Then
                                lapp_Save.Subject = lo_DayRow.Item("ProjectName") & ":" & lo_DayRow.Item("TaskName") & ":" & Mid(lo_DayRow.Item("tmdtNotes"), 1, 50)
                            Else
                                lapp_Save.Subject = lo_DayRow.Item("ProjectName") & ":" & lo_DayRow.Item("TaskName") & Mid(lo_DayRow.Item("tmdtNotes"), 1, 50)
                            End If
                        Else
                            If IsDBNull(lo_DayRow.Item("ProjectName")) And Not IsDBNull(lo_DayRow.Item("tmdtNotes")) Then
                                If lo_DayRow.Item("tmdtNotes") <> "" Then
                                    lapp_Save.Subject = lo_DayRow.Item("TaskName") & ":" & Mid(lo_DayRow.Item("tmdtNotes"), 1, 50)
                                Else
                                    lapp_Save.Subject = lo_DayRow.Item("TaskName")
                                End If
                            Else
                                lapp_Save.Subject = lo_DayRow.Item("ProjectName") & ":" & lo_DayRow.Item("TaskName") & Mid(lo_DayRow.Item("tmdtNotes").ToString(), 1, 50)
                            End If

                        End If
                    ' The remaining editions choose the chain by which of WorkName and SubTaskName
                    ' are null. For example, project Alpha, no work, task Design, subtask Draft
                    ' and notes Call give "Alpha:Design:Draft:Call". With a work name and no
                    ' subtask, the same row gives "Alpha:<work>:Design:Call".
                    Case Else
                        If Not IsDBNull(lo_DayRow.Item("ProjectName")) And Not IsDBNull(lo_DayRow.Item("tmdtNotes")) Then
                            If lo_DayRow.Item("tmdtNotes") <> "" And IsDBNull(lo_DayRow.Item("WorkName")) And Not IsDBNull(lo_DayRow.Item("SubTaskName")) Then
                                lapp_Save.Subject = lo_DayRow.Item("ProjectName") & ":" & lo_DayRow.Item("TaskName") & ":" & lo_DayRow.Item("SubTaskName") & ":" & Mid(lo_DayRow.Item("tmdtNotes"), 1, 50)
                            Else
                                If lo_DayRow.Item("tmdtNotes") <> "" And Not IsDBNull(lo_DayRow.Item("WorkName")) And IsDBNull(lo_DayRow.Item("SubTaskName")) Then
                                    lapp_Save.Subject = lo_DayRow.Item("ProjectName") & ":" & lo_DayRow.Item("WorkName") & ":" & lo_DayRow.Item("TaskName") & ":" & Mid(lo_DayRow.Item("tmdtNotes"), 1, 50)
                                Else
                                    If IsDBNull(lo_DayRow.Item("WorkName")) And Not IsDBNull(lo_DayRow.Item("tmdtNotes")) And IsDBNull(lo_DayRow.Item("SubTaskName")) Then
                                        If lo_DayRow.Item("tmdtNotes") <> "" Then
                                            lapp_Save.Subject = lo_DayRow.Item("ProjectName") & ":" & lo_DayRow.Item("TaskName") & ":" & Mid(lo_DayRow.Item("tmdtNotes"), 1, 50)
                                        Else
                                            lapp_Save.Subject = lo_DayRow.Item("ProjectName") & ":" & lo_DayRow.Item("TaskName") & Mid(lo_DayRow.Item("tmdtNotes"), 1, 50)
                                        End If

                                    Else
                                        ' Reached, among other cases, when both work and subtask
                                        ' are present. It writes the full
                                        ' project:work:task:subtask chain, with a colon before the
                                        ' notes only if they are non-empty.
                                        lapp_Save.Subject = lo_DayRow.Item("ProjectName") & ":" & lo_DayRow.Item("WorkName") & ":" & lo_DayRow.Item("TaskName") & ":" & lo_DayRow.Item("SubTaskName") & IIf(lo_DayRow.Item("tmdtNotes") <> "", ":", "") & Mid(lo_DayRow.Item("tmdtNotes"), 1, 50)
                                    End If
                                End If
                            End If
                        Else
                            ' With no project, the subject starts from the task. The subtask is
                            ' added when present and the notes follow after a colon when
                            ' non-empty.
                            If IsDBNull(lo_DayRow.Item("ProjectName")) And Not IsDBNull(lo_DayRow.Item("tmdtNotes")) Then
                                If lo_DayRow.Item("tmdtNotes") <> "" And Not IsDBNull(lo_DayRow.Item("SubTaskName")) Then
                                    lapp_Save.Subject = lo_DayRow.Item("TaskName") & ":" & lo_DayRow.Item("SubTaskName") & ":" & Mid(lo_DayRow.Item("tmdtNotes"), 1, 50)
                                Else

                                    If lo_DayRow.Item("tmdtNotes") <> "" And IsDBNull(lo_DayRow.Item("SubTaskName")) Then
                                        lapp_Save.Subject = lo_DayRow.Item("TaskName") & ":" & Mid(lo_DayRow.Item("tmdtNotes"), 1, 50)

                                    Else
                                        If IsDBNull(lo_DayRow.Item("SubTaskName")) And Not IsDBNull(lo_DayRow.Item("tmdtNotes")) Then
                                            If lo_DayRow.Item("tmdtNotes") <> "" Then
                                                lapp_Save.Subject = lo_DayRow.Item("TaskName") & ":" & Mid(lo_DayRow.Item("tmdtNotes"), 1, 50)
                                            Else
                                                lapp_Save.Subject = lo_DayRow.Item("TaskName")
                                            End If
                                        Else
                                            lapp_Save.Subject = lo_DayRow.Item("TaskName") & ":" & lo_DayRow.Item("SubTaskName")
                                        End If
                                    End If
                                End If
                            Else
                                ' Reached when the notes are null, or when there is a project but
                                ' no notes. Notes are appended with ToString, so a null adds
                                ' nothing.
                                lapp_Save.Subject = lo_DayRow.Item("ProjectName") & ":" & lo_DayRow.Item("WorkName") & ":" & lo_DayRow.Item("TaskName") & ":" & lo_DayRow.Item("SubTaskName") & Mid(lo_DayRow.Item("tmdtNotes").ToString(), 1, 50)
                            End If
                        End If

                End Select
                ' DataKey links the appointment back to its source row, and Locked keeps the user
                ' from moving or resizing it in the view.
                lapp_Save.DataKey = lo_DayRow.Item("tshStaticID")
                lapp_Save.Locked = True

                ' Each enabled feature runs its own count query per row. A non-zero count from any
                ' of the three sets the same attachment image, so the icon does not show which
                ' kind is attached.
                If BasCommon.FTPEnable Then
                    ls_SQL = "SELECT COUNT(tmdID) FROM FtpTimesheetDetail WHERE tmdID = " & lo_DayRow.Item("tmdID")
                    ll_Count = clsDataStore.Access.GetSingleValue(ls_SQL)
                    If ll_Count > 0 Then
                        lapp_Save.Appearance.Image = My.Resources.Attachment1
                    End If
                End If

                If BasCommon.DMSEnable Then
                    ls_SQL = "SELECT COUNT(tmdID) FROM AttachmentTimesheetDetail WHERE tmdID = " & lo_DayRow.Item("tmdID")
                    ll_Count = clsDataStore.Access.GetSingleValue(ls_SQL)
                    If ll_Count > 0 Then
                        lapp_Save.Appearance.Image = My.Resources.Attachment1
                    End If
                End If
                If BasCommon.LinkEnable Then
                    ls_SQL = "SELECT COUNT(tmdID) FROM LinkTimesheetDetail WHERE tmdID = " & lo_DayRow.Item("tmdID")
                    ll_Count = clsDataStore.Access.GetSingleValue(ls_SQL)
                    If ll_Count > 0 Then
                        lapp_Save.Appearance.Image = My.Resources.Attachment1
                    End If
                End If
                ' Add returns the appointment, so its bar colour is set after it joins udvDay.
                udvDay.CalendarInfo.Appointments.Add(lapp_Save).BarColor = Color.DarkGray
            Next
            ' Deleted rows are left out of the sum. Editions outside the Build, Space and
            ' Enterprise group also count only tasks flagged tsIncludeInWrkHrs. For example, 2.5 h
            ' on a flagged task and 3 h on an unflagged one total 2.5 there and 5.5 in that group.
            ' A null sum, when no rows match, becomes 0.
            Select Case lg_Edition

                Case eEdition.Build, eEdition.Space, eEdition.Enterprise

                    wd_TotNoOfhrs = IIf(IsDBNull(odt_DayTable.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE")), 0, odt_DayTable.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE"))

                Case Else
                    wd_TotNoOfhrs = IIf(IsDBNull(odt_DayTable.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE AND tsIncludeInWrkHrs=TRUE")), 0, odt_DayTable.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE AND tsIncludeInWrkHrs=TRUE"))

            End Select

            lblTotal.Text = "Total hrs   " & wd_TotNoOfhrs

            ' Overtime is computed only for editions not named in the first case; the named
            ' editions do nothing here.
            Select Case lg_Edition

                Case eEdition.Build, eEdition.Space, eEdition.Workgroup, eEdition.Enterprise, eEdition.Plus, eEdition.Lite
                Case Else
                    ' When wl_LvType is 7, the threshold is half of wd_BaseHrs. A base of 8 gives
                    ' 4, so 5.5 hours give 1.5 overtime.
                    If (ObjectForm.wl_LvType = 7) Then
                        ld_TotalSum = wd_BaseHrs
                        ld_TotalSum = Math.Round(ld_TotalSum / 2, 2)
                        If wd_TotNoOfhrs > ld_TotalSum Then
                            wd_OThrs = Math.Round(wd_TotNoOfhrs - ld_TotalSum, 2)
                            llOtHrs.Text = "OT hrs      " & wd_OThrs
                            llOtHrs.Visible = True
                        End If
                    ElseIf (wl_HllID > 0 Or wl_LvID > 0 Or wl_ReqLeave > 0) Then
                        wd_OThrs = Math.Round(wd_TotNoOfhrs, 2)
                        llOtHrs.Text = "OT hrs      " & wd_OThrs
                        llOtHrs.Visible = True
                    Else
                        ' Otherwise only the hours above wd_BaseHrs count, e.g. 9.25 against 8
                        ' gives 1.25. At or below the base, wd_OThrs and the label are left
                        ' unchanged.
                        If wd_TotNoOfhrs > wd_BaseHrs Then
                            wd_OThrs = Math.Round(wd_TotNoOfhrs - wd_BaseHrs, 2)
                            llOtHrs.Text = "OT hrs      " & wd_OThrs
                            llOtHrs.Visible = True

                        Else

                        End If
                    End If
            End Select

            ' The summary grids are filled only after odt_DayTable is loaded and the totals are
            ' set.
            wp_FillGridProSummary()
            wp_FillGridTaskSummary()

        Catch lex_Err
            ' Any failure is reported in a critical message box and not rethrown, so the caller
            ' carries on with whatever was loaded before the error.
            MsgBox(lex_Err.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            lo_DayRow = Nothing
            lp_Dt = Nothing
        End Try

    End Sub
End Class
