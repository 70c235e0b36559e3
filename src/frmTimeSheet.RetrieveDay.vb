' Loads one employee's timesheet entries for the day selected in the month calendar and shows them
' in the day view. wp_Retrieve clears the form and queries the detail rows, each joined to its
' timesheet header, project, work, task and subtask. The rows go into the form-level odt_DayTable,
' which the fill helpers, the totals and the summary grids then read. Each row becomes a locked
' appointment whose subject text depends on lg_Edition and on which names and notes are null, and
' whose image marks rows that have attachment records. A helper reports whether the data store
' allows deleting statements.
Imports Infragistics.Win.UltraWinSchedule
Partial Public Class frmTimeSheet
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Rebuilds the day view from scratch for the active day of umvmMonth and the employee in
    ''' ObjectForm.gl_EmpID, then refreshes the notes, the totals, the overtime label and both
    ''' summary grids from the same table.
    ''' </summary>
    Private Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Dim Dr_tmp As DataRow
        Dim adtDayTable As New DataTable
        Dim lclsCso As New ClsConditionBuilder
        Dim lstrWhere As String
        Dim lstrSQL As String

        lstrWhere = "'" & Format$(CType(Me.umvmMonth, UltraScheduleControlBase).CalendarInfo.ActiveDay.Date, "yyyy/MM/dd") & "'"
        Try
            ' Clears first so the day view starts empty, and resets wl_TmdID so that a day with no
            ' rows leaves it at 0 rather than at an id from a previous day.
            Call wp_Clear()
            wl_TmdID = 0
            ' LEFT JOINs keep every detail row even when its project, work, task or subtask id has
            ' no match; those names then come back null, and the subject branches below depend on
            ' that. Null from and to times are replaced by '00:00' before being formatted as hh:mm
            ' with ':' as separator.
            lstrSQL = " SELECT TimesheetDetail.tmdID AS tmdID,Timesheet.tmID AS tmID, Timesheet.tmDate AS tmDate," & _
                      "TimesheetDetail.TmdNoOfHours AS TmdNoOfHours, Timesheet.tmOTHours AS tmOTHours, Timesheet.empID AS empID," & _
                      "Timesheet.tmNotes AS Notes,TimesheetDetail.tmdtNotes AS tmdtNotes, " & _
                      ClsFieldParser.FormatTimeField(ClsFieldParser.FieldIsNull("TimeSheetDetail.TmdFromTime", "'00:00'"), ClsFieldParser.TimeFormat.hhmm, ":") & " AS FromTime," & _
                      ClsFieldParser.FormatTimeField(ClsFieldParser.FieldIsNull("TimesheetDetail.TmdToTime", "'00:00'"), ClsFieldParser.TimeFormat.hhmm, ":") & " AS ToTime, " & _
                       "TimeSheetDetail.PMID AS ProjectID,Project.PMName AS ProjectName, " & _
                                "TimesheetDetail.WMID AS WorkID,Work.WMName AS WorkName, " & _
                                "TimesheetDetail.TSID AS TaskID,Task.tsName AS TaskName,Task.tsIncludeInWrkHrs, " & _
                                "TimesheetDetail.stsID AS SubTaskID, Subtask.stsName AS SubTaskName " & _
                                "FROM (((( TimesheetDetail" & _
                                " LEFT JOIN  TimeSheet " & _
                                "ON TimeSheet.tmID = TimesheetDetail.tmID) " & _
                                "LEFT JOIN Project " & _
                                "ON TimesheetDetail.PMID = Project.PMID) " & _
                                "LEFT JOIN [Work] " & _
                                "ON TimesheetDetail.WMID = Work.WMID) " & _
                                "LEFT JOIN Task " & _
                                "ON TimesheetDetail.TSID = Task.TSID) " & _
                                "LEFT JOIN Subtask " & _
                                "ON TimesheetDetail.stsID = Subtask.stsID " & _
                                "WHERE TimeSheet.empID = " & ObjectForm.gl_EmpID

            lclsCso.BaseQuery = lstrSQL
            ' The date restriction is added through the condition builder rather than spliced into
            ' the SQL text, and it is typed as a date. GetQuery then combines it with BaseQuery.
            lclsCso.Add(" TimeSheet.TmDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, CType(Me.umvmMonth, UltraScheduleControlBase).CalendarInfo.ActiveDay.Date, Nothing, True)
            lstrSQL = lclsCso.GetQuery
            ' The link, attachment, FTP and export helpers run right after the fill and before the
            ' checks below, so they are refreshed even when the method exits early.
            clsDataStore.Access.FillStatement(lstrSQL, odt_DayTable)
            Call wp_FillLink()
            Call wp_FillAttachment()
            Call wp_FillFTP()
            Call wp_FillGrdExp()


            ' If the first row has a null FromTime or tmdID, the method stops here. No
            ' appointments are added, and the notes, totals, overtime label and summary grids keep
            ' whatever state wp_Clear left them in.
            If odt_DayTable.Rows.Count > 0 Then
                If odt_DayTable.Rows(0).IsNull("FromTime") = True Then
                    Exit Sub
                End If
                If odt_DayTable.Rows(0).IsNull("TmdID") = True Then
                    Exit Sub
                End If
            End If

            ' Notes come only from the first row.
            If odt_DayTable.Rows.Count > 0 Then
                If odt_DayTable.Rows(0).IsNull("Notes") = True Then
                    uteNotes.Text = ""
                Else
                    uteNotes.Text = odt_DayTable.Rows(0).Item("Notes")
                End If
            End If
            Dim apmMeeting As Appointment
            Dim lintcnt As Long
            ' Builds one appointment per detail row.
            For Each Dr_tmp In odt_DayTable.Rows
                ' Start and end come from the formatted hh:mm strings produced by the query.
                apmMeeting = New Appointment(CDate(Dr_tmp.Item("FromTime")), CDate(Dr_tmp.Item("ToTime")))
                ' Overwritten on every pass, so after the loop wl_TmdID holds the tmdID of the
                ' last row.
                wl_TmdID = Dr_tmp.Item("tmdID")
                Select Case lg_Edition
                    Case 1, 6, 8

                        ' Example: ProjectName "Alpha", TaskName "Build" and notes "Fixed login"
                        ' give "Alpha:Build:Fixed login". Empty notes give "Alpha:Build", since
                        ' Mid$ of an empty string adds nothing. Null notes reach the final Else,
                        ' where ToString turns the null into an empty string. Notes are cut to
                        ' their first 50 characters.
                        If (Not (IsDBNull(Dr_tmp.Item("ProjectName")))) And (Not (IsDBNull(Dr_tmp.Item("tmdtNotes")))) Then
                            If Dr_tmp.Item("tmdtNotes") <> "" Then
                                apmMeeting.Subject = Dr_tmp.Item("ProjectName") & ":" & _
                                                Dr_tmp.Item("TaskName") & ":" & _
                                     Mid$(Dr_tmp.Item("tmdtNotes"), 1, 50)
                            Else
                                apmMeeting.Subject = Dr_tmp.Item("ProjectName") & ":" & _
                                              Dr_tmp.Item("TaskName") & _
                                              Mid$(Dr_tmp.Item("tmdtNotes"), 1, 50)
                            End If
                        ElseIf (IsDBNull(Dr_tmp.Item("ProjectName"))) And (Not (IsDBNull(Dr_tmp.Item("tmdtNotes")))) Then
                            If Dr_tmp.Item("tmdtNotes") <> "" Then
                                apmMeeting.Subject = Dr_tmp.Item("TaskName") & ":" & _
                                              Mid$(Dr_tmp.Item("tmdtNotes"), 1, 50)
                            Else
                                apmMeeting.Subject = Dr_tmp.Item("TaskName")
                            End If
                        Else
                            apmMeeting.Subject = Dr_tmp.Item("ProjectName") & ":" & _
                                                 Dr_tmp.Item("TaskName") & _
                                                Mid$(Dr_tmp.Item("tmdtNotes").ToString(), 1, 50)
                        End If
                    ' Same subject rules as editions 1, 6 and 8.
                    Case 2, 4, 5
                        If (Not (IsDBNull(Dr_tmp.Item("ProjectName"))) And (Not (IsDBNull(Dr_tmp.Item("tmdtNotes"))))) Then
                            If Dr_tmp.Item("tmdtNotes") <> "" Then
                                apmMeeting.Subject = Dr_tmp.Item("ProjectName") & ":" & _
                                                Dr_tmp.Item("TaskName") & ":" & _
                               Mid$(Dr_tmp.Item("tmdtNotes"), 1, 50)
                            Else
                                apmMeeting.Subject = Dr_tmp.Item("ProjectName") & ":" & _
                                              Dr_tmp.Item("TaskName") & _
                                              Mid$(Dr_tmp.Item("tmdtNotes"), 1, 50)
                            End If
                        ElseIf (IsDBNull(Dr_tmp.Item("ProjectName"))) And (Not (IsDBNull(Dr_tmp.Item("tmdtNotes")))) Then
                            If Dr_tmp.Item("tmdtNotes") <> "" Then
                                apmMeeting.Subject = Dr_tmp.Item("TaskName") & ":" & _
                                                              Mid$(Dr_tmp.Item("tmdtNotes"), 1, 50)
                            Else
                                apmMeeting.Subject = Dr_tmp.Item("TaskName")
                            End If

                        Else
                            apmMeeting.Subject = Dr_tmp.Item("ProjectName") & ":" & _
                                                  Dr_tmp.Item("TaskName") & _
                                                Mid$(Dr_tmp.Item("tmdtNotes").ToString(), 1, 50)
                        End If
                    Case Else
                        ' Other editions also bring WorkName and SubTaskName into the subject,
                        ' choosing the layout by which of the two is null.
                        If ((Not (IsDBNull(Dr_tmp.Item("ProjectName")))) And (Not (IsDBNull(Dr_tmp.Item("tmdtNotes"))))) Then
                            ' Example: no work, subtask "UI" and notes "Fixed login" give
                            ' "Alpha:Build:UI:Fixed login". With work "Dev" and no subtask, the
                            ' next branch gives "Alpha:Dev:Build:Fixed login".
                            If Dr_tmp.Item("tmdtNotes") <> "" And IsDBNull(Dr_tmp.Item("WorkName")) And Not IsDBNull(Dr_tmp.Item("SubTaskName")) Then
                                apmMeeting.Subject = Dr_tmp.Item("ProjectName") & ":" & _
                                           Dr_tmp.Item("TaskName") & ":" & _
                                           Dr_tmp.Item("SubTaskName") & ":" & _
                                                Mid$(Dr_tmp.Item("tmdtNotes"), 1, 50)
                            ElseIf Dr_tmp.Item("tmdtNotes") <> "" And Not IsDBNull(Dr_tmp.Item("WorkName")) And IsDBNull(Dr_tmp.Item("SubTaskName")) Then
                                apmMeeting.Subject = Dr_tmp.Item("ProjectName") & ":" & _
                                           Dr_tmp.Item("WorkName") & ":" & _
                                           Dr_tmp.Item("TaskName") & ":" & _
                                                Mid$(Dr_tmp.Item("tmdtNotes"), 1, 50)
                            ElseIf IsDBNull(Dr_tmp.Item("WorkName")) And Not IsDBNull(Dr_tmp.Item("tmdtNotes")) And IsDBNull(Dr_tmp.Item("SubTaskName")) Then
                                If Dr_tmp.Item("tmdtNotes") <> "" Then
                                    apmMeeting.Subject = Dr_tmp.Item("ProjectName") & ":" & _
                                             Dr_tmp.Item("TaskName") & ":" & _
                                            Mid$(Dr_tmp.Item("tmdtNotes"), 1, 50)
                                Else
                                    apmMeeting.Subject = Dr_tmp.Item("ProjectName") & ":" & _
                                           Dr_tmp.Item("TaskName") & _
                                            Mid$(Dr_tmp.Item("tmdtNotes"), 1, 50)
                                End If
                            Else
                                ' Here SubTaskName and the notes are joined with ":" when the
                                ' notes are not empty.
                                apmMeeting.Subject = Dr_tmp.Item("ProjectName") & ":" & _
                                                  Dr_tmp.Item("WorkName") & ":" & _
                                                   Dr_tmp.Item("TaskName") & ":" & _
                                                   Dr_tmp.Item("SubTaskName") & IIf(Dr_tmp.Item("tmdtNotes") <> "", ":", "") & _
                                                    Mid$(Dr_tmp.Item("tmdtNotes"), 1, 50)

                            End If
                        ElseIf (IsDBNull(Dr_tmp.Item("ProjectName"))) And (Not (IsDBNull(Dr_tmp.Item("tmdtNotes")))) Then
                            ' No project but notes present: "Build:UI:Fixed login" with a subtask
                            ' and non-empty notes, "Build:Fixed login" without a subtask, and
                            ' "Build" when there is no subtask and the notes are empty. Remaining
                            ' cases give "Build:UI".
                            If Dr_tmp.Item("tmdtNotes") <> "" And Not IsDBNull(Dr_tmp.Item("SubTaskName")) Then
                                apmMeeting.Subject = Dr_tmp.Item("TaskName") & ":" & _
                                           Dr_tmp.Item("SubTaskName") & ":" & _
                                            Mid$(Dr_tmp.Item("tmdtNotes"), 1, 50)
                            ElseIf Dr_tmp.Item("tmdtNotes") <> "" And IsDBNull(Dr_tmp.Item("SubTaskName")) Then
                                apmMeeting.Subject = Dr_tmp.Item("TaskName") & ":" & _
                                            Mid$(Dr_tmp.Item("tmdtNotes"), 1, 50)
                            ElseIf IsDBNull(Dr_tmp.Item("SubTaskName")) And (Not (IsDBNull(Dr_tmp.Item("tmdtNotes")))) Then
                                If Dr_tmp.Item("tmdtNotes") <> "" Then
                                    apmMeeting.Subject = Dr_tmp.Item("TaskName") & ":" & _
                                            Mid$(Dr_tmp.Item("tmdtNotes"), 1, 50)
                                Else
                                    apmMeeting.Subject = Dr_tmp.Item("TaskName")
                                End If
                            Else
                                apmMeeting.Subject = Dr_tmp.Item("TaskName") & ":" & Dr_tmp.Item("SubTaskName")
                            End If
                        Else
                            ' Notes are null in this branch, so ToString contributes an empty
                            ' string after SubTaskName.
                            apmMeeting.Subject = Dr_tmp.Item("ProjectName") & ":" & _
                                                Dr_tmp.Item("WorkName") & ":" & _
                                                    Dr_tmp.Item("TaskName") & ":" & _
                                                   Dr_tmp.Item("SubTaskName") & _
                                                    Mid$(Dr_tmp.Item("tmdtNotes").ToString(), 1, 50)

                        End If
                End Select
                ' Each appointment is keyed by the row's tshStaticID value.
                apmMeeting.DataKey = Dr_tmp.Item("tshStaticID")
                ' Locked, so the appointment is shown but not meant to be changed directly in the
                ' view.
                apmMeeting.Locked = True
                ' Each enabled source (FTP, document attachments, links) runs its own COUNT query
                ' for this tmdID. All three set the same image, so the icon appears if any enabled
                ' source has a record. With n rows and all three enabled, that adds 3n queries.
                If FTPEnable = True Then
                    lstrSQL = "SELECT COUNT(tmdID) FROM FtpTimesheetDetail WHERE tmdID = " & Dr_tmp.Item("tmdID")
                    lintcnt = clsDataStore.Access.GetSingleValue(lstrSQL)
                    If lintcnt > 0 Then
                        apmMeeting.Appearance.Image = My.Resources.Attachment1
                    End If
                End If

                If DMSEnable = True Then
                    lstrSQL = "SELECT COUNT(tmdID) FROM AttachmentTimesheetDetail WHERE tmdID = " & Dr_tmp.Item("tmdID")
                    lintcnt = clsDataStore.Access.GetSingleValue(lstrSQL)
                    If lintcnt > 0 Then
                        apmMeeting.Appearance.Image = My.Resources.Attachment1
                    End If
                End If

                If LinkEnable = True Then
                    lstrSQL = "SELECT COUNT(tmdID) FROM LinkTimesheetDetail WHERE tmdID = " & Dr_tmp.Item("tmdID")
                    lintcnt = clsDataStore.Access.GetSingleValue(lstrSQL)
                    If lintcnt > 0 Then
                        apmMeeting.Appearance.Image = My.Resources.Attachment1
                    End If
                End If


                ' Adds the appointment to the day view and colours its bar dark gray.
                udvDay.CalendarInfo.Appointments.Add(apmMeeting).BarColor = Color.DarkGray

            Next
            ' Compute returns DBNull when no rows match, which is mapped to 0. Example: a
            ' non-deleted 2.5 h row whose task counts toward work hours and a non-deleted 1 h row
            ' whose task does not give 3.5 for editions 1, 6 and 8 and 2.5 for the others.
            Select Case lg_Edition
                Case 1, 6, 8
                    wd_TotNoOfhrs = IIf(IsDBNull(odt_DayTable.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE")), 0, odt_DayTable.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE"))
                Case Else
                    wd_TotNoOfhrs = IIf(IsDBNull(odt_DayTable.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE AND tsIncludeInWrkHrs=TRUE")), 0, odt_DayTable.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE AND tsIncludeInWrkHrs=TRUE"))
            End Select

            Me.lblTotal.Text = "Total hrs   " & CStr(wd_TotNoOfhrs)
            ' Editions 1, 2, 4, 5, 6 and 8 leave the overtime label alone. The other editions show
            ' the first row's tmOTHours and keep it in wd_OThrs.
            Select Case lg_Edition
                Case 1, 2, 4, 5, 6, 8
                Case Else

                    If odt_DayTable.Rows.Count > 0 Then

                        Me.llOtHrs.Text = "OT hrs      " & odt_DayTable.Rows(0).Item("tmOTHours")
                        wd_OThrs = odt_DayTable.Rows(0).Item("tmOTHours")
                        Me.llOtHrs.Visible = True
                    End If
            End Select
            ' The summary grids are filled last, after the totals.
            wp_FillGridProSummary()
            wp_FillGridTaskSummary()
        Catch ex As Exception
            ' Any failure shows the message and ends the method. Appointments and labels already
            ' set before the failure stay as they are.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ' Releases the local references whether or not an error occurred.
            Dr_tmp = Nothing
            lclsCso = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Returns the data store's answer from CanDeleteStatements.
    ''' </summary>
    Private Function wf_CheckCanDelete() As Boolean
        ' An empty collection is passed to CanDeleteStatements.
        Dim lcolStatements As New Collection
        Try
            If clsDataStore.Access.CanDeleteStatements(lcolStatements) = True Then
                wf_CheckCanDelete = True
            Else
                wf_CheckCanDelete = False
            End If
        Catch ex As Exception
            ' After an exception the function returns False, the default value of its unassigned
            ' Boolean result.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            lcolStatements = Nothing
        End Try
    End Function

    ''' <summary>
    ''' Empty handler: activating the form runs nothing here, so it does not reload the day.
    ''' </summary>
    Private Sub frmTimeSheet_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Activated
    End Sub

    ''' <summary>
    ''' Empty handler: focus changes run nothing here either.
    ''' </summary>
    Private Sub frmTimeSheet_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
    End Sub

End Class
