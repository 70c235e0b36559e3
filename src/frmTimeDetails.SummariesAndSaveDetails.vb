' Keeps a day's time entries in the in-memory table odt_TimeDet in step with the day-view calendar
' and with two summary tables of hours by project and by task. Add and edit read the time pickers,
' the project, task, subtask and work combo boxes and the description box into a row of
' odt_TimeDet and mirror it as a locked appointment. They then rebuild both summaries and refresh
' the total-hours label on the timesheet form. Database lookups fill the work combo for the chosen
' project, find the timesheet id for the active calendar day and employee, and read the employee's
' base hours. Each method catches its own errors and shows them in a message box instead of
' rethrowing.
Imports SM = TimeTracker.clsDataStore
Partial Public Class frmTimeDetails
    Inherits System.Windows.Forms.Form
    Implements ITransaction
#Region "Global Variables"
    ''' <summary>
    ''' Copied into the tsIncludeInWrkHrs column on add and edit; outside editions 1, 6 and 8 only
    ''' rows with this flag TRUE count toward the displayed total.
    ''' </summary>
    Private wb_IncInWrkHrs As Boolean
    ''' <summary>
    ''' Per-project summary rebuilt from odt_TimeDet by wp_FillGridProSummary, one row per non-zero
    ''' ProjectID with its rounded hour total.
    ''' </summary>
    Private odt_ProSumm As DataTable
    ''' <summary>
    ''' Per-task counterpart of odt_ProSumm, keyed on TaskID and rebuilt by wp_FillGridTaskSummary.
    ''' </summary>
    Private odt_TaskSumm As DataTable
    ''' <summary>
    ''' Day view that receives one appointment per added entry; editing rewrites whichever of its
    ''' appointments are selected.
    ''' </summary>
    Private o_Day As Infragistics.Win.UltraWinSchedule.UltraDayView
    ''' <summary>
    ''' Employee whose timesheet id and base hours are looked up.
    ''' </summary>
    Private wl_EmpID As Long

    Friend WithEvents cboProject As System.Windows.Forms.ComboBox
    Friend WithEvents cboWork As System.Windows.Forms.ComboBox
    Friend WithEvents cboTask As System.Windows.Forms.ComboBox
    Friend WithEvents cboSubTask As System.Windows.Forms.ComboBox
    Friend WithEvents dtpFromTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents dtpToTime As System.Windows.Forms.DateTimePicker
    Friend WithEvents txtDescription As System.Windows.Forms.TextBox
#End Region
#Region "Procedures"
    ''' <summary>
    ''' Clears the work text, loads the active work items of the selected project, sorted by name,
    ''' into cboWork, and leaves nothing selected so the user must choose a work item.
    ''' </summary>
    Private Sub wp_ShowWorkByProject()
        Dim odt_Get As New DataTable
        Dim wl_ProID As Long
        Dim ls_SQL As String
        Try
            cboWork.Text = ""
            ' With no project selected the query runs with id 0.
            If cboProject.SelectedValue = Nothing Then
                wl_ProID = 0
            Else
                wl_ProID = CLng(cboProject.SelectedValue)
            End If
            ls_SQL = " SELECT WMID,WMName FROM [Work] " & _
                     " WHERE PMId=" & wl_ProID & "" & _
                     " AND WMIsActive = " & ClsValueParser.BooleanValue(True) & _
                     " ORDER BY WMName"
            SM.Access.FillStatement((ls_SQL), odt_Get)
            cboWork.DataSource = odt_Get
            cboWork.DisplayMember = "WMName"
            cboWork.ValueMember = "WMID"
            If cboWork.Items.Count > 0 Then
                ' Binding a data source selects the first item, so the index is reset to leave the
                ' combo blank.
                cboWork.SelectedIndex = -1
            End If
            ls_SQL = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Rebuilds odt_ProSumm by walking odt_TimeDet and, whenever a non-deleted row's ProjectID
    ''' differs from the last one handled, summing all non-deleted hours for that project and
    ''' replacing any summary row already held for it. Because lo_Cur remembers only the last id, a
    ''' project in non-adjacent rows is recomputed again, and the delete-then-add keeps one row per
    ''' project. Example: rows for project 5 (1.5 h), 7 (2 h), 5 (0.25 h) give 5 = 1.75, then 7 = 2,
    ''' then the third row replaces 5 with 1.75 again.
    ''' </summary>
    Private Sub wp_FillGridProSummary()
        Dim dr() As DataRow = Nothing
        Dim dr1() As DataRow = Nothing
        Dim lo_Cur As Double
        lo_Cur = 0
        Try
            Dim drNew As DataRow

            odt_ProSumm.Clear()
            For wl_Index As Integer = 0 To odt_TimeDet.Rows.Count - 1

                ' Entries with no project are neither summed nor compared.
                If odt_TimeDet.Rows(wl_Index).IsNull("ProjectID") Then
                    Continue For
                End If
                ' IsDeleted is compared as trimmed, upper-cased text, so both a Boolean False and
                ' the string "false" count as live rows.
                If odt_TimeDet.Rows(wl_Index).Item("ProjectID") <> lo_Cur AndAlso (odt_TimeDet.Rows(wl_Index).Item("IsDeleted").ToString.Trim.ToUpper = "FALSE") Then
                    lo_Cur = odt_TimeDet.Rows(wl_Index).Item("ProjectID")

                    dr = odt_TimeDet.Select("ProjectID = " & lo_Cur & " AND IsDeleted = 'FALSE'")
                    dr1 = odt_ProSumm.Select("ProjectID = " & lo_Cur)

                    If dr.Length > 0 Then
                        If dr1.Length > 0 Then
                            For wl_Index1 As Integer = 0 To dr1.Length - 1
                                dr1(wl_Index1).Delete()
                            Next
                            ' Accepting the deletions removes the old summary rows from the table
                            ' before their replacement is added.
                            odt_ProSumm.AcceptChanges()
                        End If
                        drNew = odt_ProSumm.NewRow
                        drNew("ProjectID") = dr(0).Item("ProjectID")
                        drNew("ProjectName") = dr(0).Item("ProjectName")
                        ' The sum covers every live row of this project, not just the current one,
                        ' and is then rounded to two decimals, e.g. 1.333 + 0.5 gives 1.83.
                        drNew("TmdNoOfHours") = odt_TimeDet.Compute("SUM(TmdNoOfHours)", "ProjectID = " & dr(0).Item("ProjectID") & " AND IsDeleted = 'FALSE'")
                        drNew("TmdNoOfHours") = Math.Round(CDbl(drNew("TmdNoOfHours")), 2)
                        ' Entries saved without a project carry ProjectID 0 and are left out of
                        ' the summary.
                        If drNew("ProjectID") <> 0 Then
                            odt_ProSumm.Rows.Add(drNew)
                        End If
                        drNew = Nothing
                        odt_ProSumm.AcceptChanges()
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            dr = Nothing
            dr1 = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Same algorithm as wp_FillGridProSummary, grouped on TaskID and TaskName into odt_TaskSumm;
    ''' rows with TaskID 0 or a null TaskID are left out.
    ''' </summary>
    Private Sub wp_FillGridTaskSummary()
        Dim dr() As DataRow = Nothing
        Dim dr1() As DataRow = Nothing
        Dim lo_Cur As Double
        lo_Cur = 0
        Try
            Dim drNew As DataRow

            odt_TaskSumm.Clear()
            For wl_Index As Integer = 0 To odt_TimeDet.Rows.Count - 1

                If odt_TimeDet.Rows(wl_Index).IsNull("TaskID") Then
                    Continue For
                End If
                If odt_TimeDet.Rows(wl_Index).Item("TaskID") <> lo_Cur AndAlso (odt_TimeDet.Rows(wl_Index).Item("IsDeleted").ToString.Trim.ToUpper = "FALSE") Then
                    lo_Cur = odt_TimeDet.Rows(wl_Index).Item("TaskID")

                    dr = odt_TimeDet.Select("TaskID = " & lo_Cur & " AND IsDeleted = 'FALSE'")
                    dr1 = odt_TaskSumm.Select("TaskID = " & lo_Cur)

                    If dr.Length > 0 Then
                        If dr1.Length > 0 Then
                            For wl_Index1 As Integer = 0 To dr1.Length - 1
                                dr1(wl_Index1).Delete()
                            Next
                            odt_TaskSumm.AcceptChanges()
                        End If
                        drNew = odt_TaskSumm.NewRow
                        drNew("TaskID") = dr(0).Item("TaskID")
                        drNew("TaskName") = dr(0).Item("TaskName")
                        drNew("TmdNoOfHours") = odt_TimeDet.Compute("SUM(TmdNoOfHours)", "TaskID = " & dr(0).Item("TaskID") & " AND IsDeleted = 'FALSE'")
                        drNew("TmdNoOfHours") = Math.Round(CDbl(drNew("TmdNoOfHours")), 2)
                        If drNew("TaskID") <> 0 Then
                            odt_TaskSumm.Rows.Add(drNew)
                        End If
                        drNew = Nothing
                        odt_TaskSumm.AcceptChanges()
                    End If
                End If
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            dr = Nothing
            dr1 = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Looks up the Timesheet id for the day active in the month view and for wl_EmpID, and stores
    ''' it in wl_TmID.
    ''' </summary>
    Private Sub wp_GetTmID()
        Dim ls_Sql As String
        Dim lo_build As New ClsConditionBuilder
        Try
            Dim ls_Date As String
            ' The date is passed to the condition builder as yyyy-MM-dd text typed as a date.
            ls_Date = Format(Me.o_MonthView.CalendarInfo.ActiveDay.Date, "yyyy-MM-dd")


            ls_Sql = "SELECT tmID FROM Timesheet "

            lo_build.BaseQuery = ls_Sql

            lo_build.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.DateType, ls_Date, Nothing, True)
            lo_build.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, wl_EmpID, Nothing, True)

            ls_Sql = lo_build.GetQuery()

            wl_TmID = CLng(SM.Access.GetSingleValue(ls_Sql))

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_Sql = Nothing
        End Try
    End Sub
    Private Sub wp_GetBaseHours()
        Dim ls_SQL As String
        Try
            ls_SQL = "SELECT empbasehrs FROM Employee " & _
                "WHERE empID = " & wl_EmpID

            ' IIf evaluates both branches, so the query runs twice; a DBNull base-hours value
            ' becomes 0.
            wd_BaseHrs = IIf(IsDBNull(SM.Access.GetSingleValue(ls_SQL)), 0, SM.Access.GetSingleValue(ls_SQL))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_SQL = Nothing
        End Try
    End Sub


    ''' <summary>
    ''' Builds a new odt_TimeDet row from the input controls, adds a matching locked appointment to
    ''' the day view on the active day, rebuilds both summaries and writes the running total to the
    ''' timesheet form's label.
    ''' </summary>
    Private Sub wp_AddDetails()
        Dim drNew As DataRow = odt_TimeDet.NewRow
        Dim ld_TotMin As Double
        Dim ld_MergedHrs As Double
        Dim ld_Min As Double
        Dim loAppointment As Infragistics.Win.UltraWinSchedule.Appointment
        Try

            ' Times are kept as HH:mm text and parsed back with CDate, so seconds on the pickers
            ' never affect the hours.
            drNew("FromTime") = Format(dtpFromTime.Value, "HH:mm")
            drNew("ToTime") = Format(dtpToTime.Value, "HH:mm")

            ' Minutes become hours rounded to two decimals, e.g. 09:00 to 10:20 is 80 minutes, or
            ' 1.33 hours; a To time earlier than the From time gives a negative value.
            ld_TotMin = DateDiff(DateInterval.Minute, CDate(drNew("FromTime")), CDate(drNew("ToTime")))
            ld_TotMin = Math.Round(ld_TotMin / 60, 2)
            drNew("TmdNoOfHours") = Math.Round(ld_TotMin, 2)

            ' An unselected combo stores id 0 and an empty name, which the summaries then skip.
            If cboProject.SelectedValue = Nothing Then
                drNew("ProjectID") = 0
            Else
                drNew("ProjectID") = cboProject.SelectedValue
            End If
            If cboProject.Text = "" Then
                drNew("ProjectName") = ""
            Else
                drNew("ProjectName") = cboProject.Text
            End If
            If cboTask.SelectedValue = Nothing Then
                drNew("TaskID") = 0
            Else
                drNew("TaskID") = cboTask.SelectedValue
            End If
            If cboTask.Text = "" Then
                drNew("TaskName") = ""
            Else
                drNew("TaskName") = cboTask.Text
            End If
            If cboSubTask.SelectedValue = Nothing Then
                drNew("SubTaskID") = 0
            Else
                drNew("SubTaskID") = cboSubTask.SelectedValue
            End If
            If cboSubTask.Text = "" Then
                drNew("SubTaskName") = ""
            Else
                drNew("SubTaskName") = cboSubTask.Text
            End If
            If cboWork.SelectedValue = Nothing Then
                drNew("WorkID") = 0
            Else
                drNew("WorkID") = cboWork.SelectedValue
            End If
            If cboWork.Text = "" Then
                drNew("WorkName") = ""
            Else
                drNew("WorkName") = cboWork.Text
            End If
            If Trim(Me.txtDescription.Text) = "" Then
                drNew("tmdtNotes") = ""
            Else
                drNew("tmdtNotes") = Trim(Me.txtDescription.Text)
            End If

            drNew("tsIncludeInWrkHrs") = wb_IncInWrkHrs

            ' The appointment below reads tshStaticID from the row after it has been added to the
            ' table, linking the appointment back to this entry.
            odt_TimeDet.Rows.Add(drNew)

            ' The appointment spans the active day's date plus each stored time of day, regardless
            ' of the date part held by the pickers.
            loAppointment = New Infragistics.Win.UltraWinSchedule.Appointment(Me.o_MonthView.CalendarInfo.ActiveDay.Date.Add(CDate(drNew("FromTime")).TimeOfDay), Me.o_MonthView.CalendarInfo.ActiveDay.Date.Add(CDate(drNew("ToTime")).TimeOfDay))
            ' The subject shows the task, with the project in brackets when there is one, then the
            ' subtask and the work item on separate lines.
            If drNew("ProjectName") = "" Then
                loAppointment.Subject = drNew("TaskName") & vbCrLf & drNew("SubTaskName") & vbCrLf & drNew("WorkName")
            Else
                loAppointment.Subject = drNew("TaskName") & " (" & drNew("ProjectName") & ")" & vbCrLf & drNew("SubTaskName") & vbCrLf & drNew("WorkName")
            End If
            loAppointment.DataKey = drNew("tshStaticID")
            loAppointment.Locked = True
            Me.o_Day.CalendarInfo.Appointments.Add(loAppointment)
            wp_FillGridProSummary()
            wp_FillGridTaskSummary()
            ' Editions 1, 6 and 8 total every live entry; others total only entries flagged to
            ' count in working hours, and an empty sum becomes 0.
            Select Case lg_Edition
                Case 1, 6, 8
                    ld_Min = IIf(IsDBNull(odt_TimeDet.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE")), 0, odt_TimeDet.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE"))
                Case Else
                    ld_Min = IIf(IsDBNull(odt_TimeDet.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE AND tsIncludeInWrkHrs=TRUE")), 0, odt_TimeDet.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE AND tsIncludeInWrkHrs=TRUE"))
            End Select
            ld_MergedHrs = (ld_Min)
            Dim ll_Cnt As Long
            Dim ld_TotalMinutes As Double
            Dim ld_t As DateTime
            ll_Cnt = CLng(Int(ld_Min))
            ld_TotalMinutes = Math.Round(ld_MergedHrs - ll_Cnt, 2) * 100
            ld_t = TimeSerial(ll_Cnt, 0, 0)
            ld_MergedHrs = Format(DateAdd(DateInterval.Minute, ld_TotalMinutes, ld_t), "HH.mm")
            ' The label shows the decimal total, e.g. entries of 1.33 and 2.5 hours give "Total
            ' hrs : 3.83".
            ObjectForm.objfrmTimeSheet.lblTotal.Text = "Total hrs : " & ld_Min
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Overwrites the odt_TimeDet row whose key is wl_TimeDetID with the current control values,
    ''' then applies the same times and subject to every selected day-view appointment and refreshes
    ''' the summaries and total. Unlike wp_AddDetails, names are copied straight from the combo text
    ''' without the empty-string checks.
    ''' </summary>
    Private Sub wp_EditDetails()
        Dim ld_TotHrs As Double
        Dim ll_Indx As Integer
        Dim drEdit As DataRow
        Dim loAppointment As Infragistics.Win.UltraWinSchedule.Appointment
        Try
            ' Rows.Find matches on the table's primary key, so wl_TimeDetID must hold the key of
            ' the entry being edited; if no row matches, the indexing that follows fails and the
            ' error goes to the message box.
            drEdit = odt_TimeDet.Rows.Find(wl_TimeDetID)
            ll_Indx = odt_TimeDet.Rows.IndexOf(drEdit)

            odt_TimeDet.Rows(ll_Indx).Item("FromTime") = Format(dtpFromTime.Value, "HH:mm")
            odt_TimeDet.Rows(ll_Indx).Item("ToTime") = Format(dtpToTime.Value, "HH:mm")


            ld_TotHrs = DateDiff(DateInterval.Minute, dtpFromTime.Value, dtpToTime.Value)
            ' Hours come from the stored HH:mm strings, so seconds on the pickers are ignored, as
            ' in wp_AddDetails.
            ld_TotHrs = DateDiff(DateInterval.Minute, CDate(odt_TimeDet.Rows(ll_Indx).Item("FromTime")), CDate(odt_TimeDet.Rows(ll_Indx).Item("ToTime")))
            ld_TotHrs = Math.Round(ld_TotHrs / 60, 2)
            odt_TimeDet.Rows(ll_Indx).Item("TmdNoOfHours") = ld_TotHrs
            If cboProject.SelectedValue = Nothing Then
                odt_TimeDet.Rows(ll_Indx).Item("ProjectID") = 0
            Else
                odt_TimeDet.Rows(ll_Indx).Item("ProjectID") = cboProject.SelectedValue
            End If
            odt_TimeDet.Rows(ll_Indx).Item("ProjectName") = cboProject.Text
            If cboTask.SelectedValue = Nothing Then
                odt_TimeDet.Rows(ll_Indx).Item("TaskID") = 0
            Else
                odt_TimeDet.Rows(ll_Indx).Item("TaskID") = cboTask.SelectedValue
            End If
            odt_TimeDet.Rows(ll_Indx).Item("TaskName") = cboTask.Text
            If cboSubTask.SelectedValue = Nothing Then
                odt_TimeDet.Rows(ll_Indx).Item("SubTaskID") = 0
            Else
                odt_TimeDet.Rows(ll_Indx).Item("SubTaskID") = cboSubTask.SelectedValue
            End If
            odt_TimeDet.Rows(ll_Indx).Item("SubTaskName") = cboSubTask.Text
            If cboWork.SelectedValue = Nothing Then
                odt_TimeDet.Rows(ll_Indx).Item("WorkID") = 0
            Else
                odt_TimeDet.Rows(ll_Indx).Item("WorkID") = cboWork.SelectedValue
            End If
            odt_TimeDet.Rows(ll_Indx).Item("WorkName") = cboWork.Text

            If Trim(Me.txtDescription.Text) = "" Then
                odt_TimeDet.Rows(ll_Indx).Item("tmdtNotes") = ""
            Else
                odt_TimeDet.Rows(ll_Indx).Item("tmdtNotes") = Trim(Me.txtDescription.Text)
            End If

            odt_TimeDet.Rows(ll_Indx).Item("tsIncludeInWrkHrs") = wb_IncInWrkHrs

            ' Appointments take the full picker DateTime values, not the active day plus time of
            ' day used when adding.
            For Each loAppointment In Me.o_Day.CalendarInfo.SelectedAppointments.All
                loAppointment.StartDateTime = Me.dtpFromTime.Value
                loAppointment.EndDateTime = Me.dtpToTime.Value
                If cboProject.Text = "" Then
                    loAppointment.Subject = cboTask.Text & vbCrLf & cboSubTask.Text & vbCrLf & cboWork.Text
                Else
                    loAppointment.Subject = cboTask.Text & " (" & cboProject.Text & ")" & vbCrLf & cboSubTask.Text & vbCrLf & cboWork.Text
                End If
                loAppointment.Locked = True
            Next
            wp_FillGridProSummary()
            wp_FillGridTaskSummary()
            ' Same edition rule as in wp_AddDetails, but the sum is written to the label as
            ' returned, without rounding or replacing an empty result.
            Select Case lg_Edition
                Case 1, 6, 8
                    ObjectForm.objfrmTimeSheet.lblTotal.Text = "Total hrs : " & odt_TimeDet.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE")
                Case Else
                    ObjectForm.objfrmTimeSheet.lblTotal.Text = "Total hrs : " & odt_TimeDet.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE AND tsIncludeInWrkHrs=TRUE")
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_SaveDetails()
        Try


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region
End Class
