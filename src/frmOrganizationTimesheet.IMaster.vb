' Implements the IMaster contract for a single-day timesheet view on this form; only clearing and
' retrieval have working bodies. wp_Retrieve first calls wp_Clear, then loads the active day's
' entries for wl_EmpID into odt_DayTable and calls the wp_Fill* helpers. It then turns each detail
' row into a locked appointment in udvDay, totals the hours and works out overtime. Finally it
' fills the project and task summaries. Both methods share form-level state: odt_DayTable, the
' summary tables, wd_TotNoOfhrs and wd_OThrs.
#Region " Imports "

Imports System.Drawing.Printing
Imports Outlook = Microsoft.Office.Interop.Outlook

#End Region

Partial Public Class frmOrganizationTimesheet
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region " Declarations / Constants "

    Private Shared ReadOnly defaultLogicalDayOffset As TimeSpan = TimeSpan.FromHours(0)

#End Region

#Region " Interface functions "
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid

    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add

    End Sub
    ''' <summary>
    ''' Resets every day-specific display to an empty or zero state. Any exception is shown in a
    ''' message box and not passed to the caller. llOtHrs keeps its current visibility; only its
    ''' text returns to zero.
    ''' </summary>
    Private Sub wp_Clear() Implements IMaster.wp_Clear
        Try
            odt_DayTable.Clear()
            uteNotes.Text = ""
            lblTotal.Text = "Total hrs   " & 0
            odt_ProSummary.Clear()
            odt_TaskSummary.Clear()
            llOtHrs.Text = "OT hrs      " & 0
            udvDay.CalendarInfo.Appointments.Clear()
            tsmiViewDetails.Enabled = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_Delete() Implements IMaster.wp_Delete

    End Sub

    Private Sub wp_Edit() Implements IMaster.wp_Edit

    End Sub

    Private Sub wp_Fill() Implements IMaster.wp_Fill

    End Sub
    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
        Dim dr As DataRow
        Dim nd_OtHrs As Double
        Dim nl_cnt As Long
        Dim ls_str As String = ""
        Dim odt_temp As New DataTable
        Dim cls As New ClsConditionBuilder
        Dim ls_FilterDate As String = "'" & Format(umvmMonth.CalendarInfo.ActiveDay.Date, "yyyy/MM/dd") & "'"
        Try
            ' Clearing first matters because FillStatement loads into the existing odt_DayTable,
            ' and appointments from the previous day would otherwise remain.
            wp_Clear()

            ' The LEFT JOINs keep a Timesheet header row even when it has no detail rows. Such a
            ' row carries a null tmdID, which the check after loading catches.
            ls_str = " SELECT TimesheetDetail.tmdID AS tmdID,Timesheet.tmID AS tmID," _
                    & " Timesheet.tmDate AS tmDate,TimesheetDetail.TmdNoOfHours AS TmdNoOfHours, Timesheet.tmOTHours AS tmOTHours," _
                    & " Timesheet.empID AS empID,Timesheet.tmNotes AS Notes,TimesheetDetail.tmdtNotes AS tmdtNotes," _
                   & ClsFieldParser.FormatTimeField(ClsFieldParser.FieldIsNull("TimeSheetDetail.TmdFromTime", "'00:00'"), ClsFieldParser.TimeFormat.hhmm, ":") & " AS FromTime, " _
                   & ClsFieldParser.FormatTimeField(ClsFieldParser.FieldIsNull("TimeSheetDetail.TmdToTime", "'00:00'"), ClsFieldParser.TimeFormat.hhmm, ":") & " AS ToTime, " _
                   & " TimeSheetDetail.PMID AS ProjectID,Project.PMName AS ProjectName, TimesheetDetail.WMID AS WorkID,Work.WMName AS WorkName," _
                    & " TimesheetDetail.TSID AS TaskID,Task.tsName AS TaskName,Task.tsIncludeInWrkHrs, TimesheetDetail.stsID AS SubTaskID," _
                    & " Subtask.stsName AS SubTaskName" _
                    & " FROM ((((TimeSheet  LEFT JOIN TimesheetDetail ON TimeSheet.tmID =" _
                    & " TimesheetDetail.tmID) LEFT JOIN Project ON TimesheetDetail.PMID = Project.PMID)" _
                    & " LEFT JOIN [Work] ON TimesheetDetail.WMID = Work.WMID)" _
                    & " LEFT JOIN Task ON TimesheetDetail.TSID = Task.TSID)" _
                    & " LEFT JOIN Subtask ON TimesheetDetail.stsID = Subtask.stsID" _
                    & " WHERE TimeSheet.empID = " & wl_EmpID

            cls.BaseQuery = ls_str

            ' Adds an equality test on TmDate for the day active in umvmMonth to the base query,
            ' which already restricts rows to the employee.
            cls.Add(" TimeSheet.TmDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, umvmMonth.CalendarInfo.ActiveDay.Date, Nothing, True)
            ls_str = cls.GetQuery()
            clsDataStore.Access.FillStatement(ls_str, odt_DayTable)
            ' These helpers run before the early exit below, so they fill even for days that have
            ' no detail rows.
            wp_FillLink()
            wp_FillAttachment()
            wp_FillFTP()
            wp_FillGrdExp()
            ' Only the first row is inspected. A header-only day exits here, so the notes, total,
            ' overtime and summary grids keep the empty values set by wp_Clear.
            If odt_DayTable.Rows.Count > 0 Then
                If odt_DayTable.Rows(0).IsNull("FromTime") Then
                    Exit Sub
                ElseIf odt_DayTable.Rows(0).IsNull("TmdID") Then
                    Exit Sub
                End If
            End If
            If odt_DayTable.Rows.Count > 0 Then
                If odt_DayTable.Rows(0).IsNull("Notes") Then
                    uteNotes.Text = ""
                Else
                    uteNotes.Text = odt_DayTable.Rows(0).Item("Notes")
                End If
            End If

            For Each dr In odt_DayTable.Rows
                ' Start and end combine the active day's date with the time of day of FromTime and
                ' ToTime. For example, a FromTime of 09:30 gives a start at 09:30 on the active
                ' day.
                Dim app As New Infragistics.Win.UltraWinSchedule.Appointment(umvmMonth.CalendarInfo.ActiveDay.Date.Add(CDate(dr("FromTime")).TimeOfDay), umvmMonth.CalendarInfo.ActiveDay.Date.Add(CDate(dr("ToTime")).TimeOfDay))

                ' Without a project the subject has three lines: task, subtask and work. With one,
                ' the project name appears in brackets after the task.
                If IsDBNull(dr("ProjectName")) Then
                    app.Subject = dr("TaskName") & vbCrLf & dr("SubTaskName") & vbCrLf & dr("WorkName")
                Else
                    app.Subject = dr("TaskName") & " (" & dr("ProjectName") & ")" & vbCrLf & dr("SubTaskName") & vbCrLf & dr("WorkName")
                End If

                app.DataKey = dr("tshStaticID")
                ' Locking the appointment stops the user from moving or editing it directly in the
                ' day view.
                app.Locked = True

                ' Each enabled store costs one count query per row. All three stores set the same
                ' icon, so it shows whether any store holds entries for that detail row.
                If FTPEnable = True Then
                    ls_str = "SELECT COUNT(tmdID) FROM FtpTimesheetDetail WHERE tmdID = " & dr("tmdID")
                    nl_cnt = CLng(clsDataStore.Access.GetSingleValue(ls_str))
                    If nl_cnt > 0 Then
                        app.Appearance.Image = My.Resources.Attachment1
                    End If
                End If

                If DMSEnable = True Then
                    ls_str = "SELECT COUNT(tmdID) FROM AttachmentTimesheetDetail WHERE tmdID = " & dr("tmdID")
                    nl_cnt = CLng(clsDataStore.Access.GetSingleValue(ls_str))
                    If nl_cnt > 0 Then
                        app.Appearance.Image = My.Resources.Attachment1
                    End If
                End If

                If LinkEnable = True Then
                    ls_str = "SELECT COUNT(tmdID) FROM LinkTimesheetDetail WHERE tmdID = " & dr("tmdID")
                    nl_cnt = CLng(clsDataStore.Access.GetSingleValue(ls_str))
                    If nl_cnt > 0 Then
                        app.Appearance.Image = My.Resources.Attachment1
                    End If
                End If
                ' Add returns the added appointment, so its bar colour is set in the same
                ' statement.
                udvDay.CalendarInfo.Appointments.Add(app).BarColor = Color.DarkGray
            Next

            ' IIf evaluates both arguments, so Compute runs twice. When no rows match, the sum is
            ' DBNull and the total becomes 0.
            wd_TotNoOfhrs = IIf(IsDBNull(odt_DayTable.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE AND tsIncludeInWrkHrs=TRUE")) = True, 0, odt_DayTable.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE AND tsIncludeInWrkHrs=TRUE"))
            lblTotal.Text = "Total hrs   " & wd_TotNoOfhrs

            ' For these editions no overtime is calculated, and the OT label keeps the zero text
            ' set by wp_Clear.
            Select Case lg_Edition
                Case eType.IHcm, eType.Promax, eType.ProBase
                Case Else
                    ' For leave type 7 the threshold is half the base hours, rounded to two
                    ' places. For example, with a base of 8 and a total of 6 the threshold is 4,
                    ' giving 2 OT hours.
                    If wl_LvType = 7 Then
                        nd_OtHrs = wd_BaseHrs
                        nd_OtHrs = System.Math.Round(nd_OtHrs / 2, 2)

                        If wd_TotNoOfhrs > nd_OtHrs Then
                            wd_OThrs = System.Math.Round(wd_TotNoOfhrs - nd_OtHrs, 2)
                            llOtHrs.Text = "OT hrs      " & wd_OThrs
                            llOtHrs.Visible = True
                        End If
                    Else
                        ' When any of wl_HllID, wl_LvID or wl_ReqLeave is positive, every hour
                        ' worked counts as overtime, so a total of 5 gives 5.
                        If wl_HllID > 0 Or wl_LvID > 0 Or wl_ReqLeave > 0 Then
                            wd_OThrs = System.Math.Round(wd_TotNoOfhrs, 2)
                            llOtHrs.Text = "OT hrs      " & wd_OThrs
                            llOtHrs.Visible = True
                        Else
                            ' Otherwise only the excess over the base counts. For example, 9.5
                            ' hours against a base of 8 gives 1.5.
                            If wd_TotNoOfhrs > wd_BaseHrs Then
                                wd_OThrs = System.Math.Round(wd_TotNoOfhrs - wd_BaseHrs, 2)
                                llOtHrs.Text = "OT hrs      " & wd_OThrs
                                llOtHrs.Visible = True
                            Else

                            End If
                        End If
                    End If
            End Select
            ' The summaries are built from the table loaded above, so they must come after the
            ' load.
            wp_FillGridProSummary()
            wp_FillGridTaskSummary()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            dr = Nothing
            cls = Nothing
        End Try
    End Sub
#End Region

End Class
