Imports TimeTracker.ClsFieldParser
Imports System.Drawing.Printing
Partial Public Class frmAdhocTimesheet
    Inherits System.Windows.Forms.Form

    'Implements Interface for transaction
    Implements ITransaction

#Region "Private variables"

    'TMDate variables

    ' BRIMEVAN-3774 adhoc form screen alignment issues
#End Region

    'Function to populate controls on the screen
    Private Sub wp_Retrieve() Implements ITransaction.wp_Retrieve


        'Error handling
        Dim ldr_row As DataRow
        Dim ld_hours As Double
        Dim ll_TsdID As Long
        Dim ls_SQLString As String = ""
        Dim ldt_TimeSheetDay As New DataTable
        Dim lcls_CondBuild As New ClsConditionBuilder
        Dim ls_date As String = "'" & Format(umvmMonth.CalendarInfo.ActiveDay.Date, "yyyy/MM/dd") & "'"

        ' The inner Catch reports any failure in a message box. The outer Finally still releases
        ' the row and condition builder references.
        Try
            'Error handling
            Try

                'Clear the screen
                wp_Clear()

                'BRIMEVAN-2962-Project has been archived but showing in Time Tracker reports and Timesheet
                If chkShowProject.Visible = False Or chkShowProject.Checked = True Then
                    ls_SQLString = " SELECT " & _
                                "TimesheetDetail.tmdID AS tmdID,Timesheet.tmID AS tmID, Timesheet.tmDate AS tmDate," & _
                                "TimesheetDetail.TmdNoOfHours AS TmdNoOfHours, Timesheet.tmOTHours AS tmOTHours, Timesheet.empID AS empID,Timesheet.tmNotes AS Notes,TimesheetDetail.tmdtNotes AS tmdtNotes," & _
                                ClsFieldParser.FormatTimeField(ClsFieldParser.FieldIsNull("TimeSheetDetail.TmdFromTime", "'00:00'"), ClsFieldParser.TimeFormat.hhmm, ":") & _
                                " AS FromTime, " & _
                                ClsFieldParser.FormatTimeField(ClsFieldParser.FieldIsNull("TimeSheetDetail.TmdToTime", "'00:00'"), ClsFieldParser.TimeFormat.hhmm, ":") & _
                                " AS ToTime, " & _
                                " TimeSheetDetail.PMID AS ProjectID,Project.PMName AS ProjectName," & _
                                " TimesheetDetail.WMID AS WorkID,Work.WMName AS WorkName," & _
                                " TimesheetDetail.TSID AS TaskID,Task.tsName AS TaskName,Task.tsIncludeInWrkHrs," & _
                                " TimesheetDetail.stsID AS SubTaskID, Subtask.stsName AS SubTaskName" & _
                                " FROM ((((TimeSheet " & _
                                " LEFT JOIN TimesheetDetail ON TimeSheet.tmID = TimesheetDetail.tmID)" & _
                                " LEFT JOIN Project ON TimesheetDetail.PMID = Project.PMID)" & _
                                " LEFT JOIN [Work] ON TimesheetDetail.WMID = Work.WMID)" & _
                                " LEFT JOIN Task ON TimesheetDetail.TSID = Task.TSID)" & _
                                " LEFT JOIN Subtask ON TimesheetDetail.stsID = Subtask.stsID" & _
                                " WHERE TimeSheet.empID = " & wl_EmpID

                ElseIf chkShowProject.Checked = False Then
                    ls_SQLString = " SELECT " & _
                                "TimesheetDetail.tmdID AS tmdID,Timesheet.tmID AS tmID, Timesheet.tmDate AS tmDate," & _
                                "TimesheetDetail.TmdNoOfHours AS TmdNoOfHours, Timesheet.tmOTHours AS tmOTHours, Timesheet.empID AS empID,Timesheet.tmNotes AS Notes,TimesheetDetail.tmdtNotes AS tmdtNotes," & _
                                ClsFieldParser.FormatTimeField("TimeSheetDetail.TmdFromTime", ClsFieldParser.TimeFormat.hhmm, ":") & _
                                " AS FromTime, " & _
                                ClsFieldParser.FormatTimeField("TimeSheetDetail.TmdToTime", ClsFieldParser.TimeFormat.hhmm, ":") & _
                                " AS ToTime, " & _
                                " TimeSheetDetail.PMID AS ProjectID,Project.PMName AS ProjectName," & _
                                " TimesheetDetail.WMID AS WorkID,Work.WMName AS WorkName," & _
                                " TimesheetDetail.TSID AS TaskID,Task.tsName AS TaskName,Task.tsIncludeInWrkHrs," & _
                                " TimesheetDetail.stsID AS SubTaskID, Subtask.stsName AS SubTaskName" & _
                                " FROM ((((TimeSheet " & _
                                " LEFT JOIN TimesheetDetail ON TimeSheet.tmID = TimesheetDetail.tmID)" & _
                                " LEFT JOIN Project ON TimesheetDetail.PMID = Project.PMID)" & _
                                " LEFT JOIN [Work] ON TimesheetDetail.WMID = Work.WMID)" & _
                                " LEFT JOIN Task ON TimesheetDetail.TSID = Task.TSID)" & _
                                " LEFT JOIN Subtask ON TimesheetDetail.stsID = Subtask.stsID" & _
                                " WHERE TimeSheet.empID = " & wl_EmpID & " AND Project.PMID = " & wl_ProID
                End If

                lcls_CondBuild.BaseQuery = ls_SQLString

                lcls_CondBuild.Add(" TimeSheet.TmDate", _
                                   ClsConditionBuilder.ComparisionOperator.Equals, _
                                   ClsConditionBuilder.DataType.DateType, _
                                   umvmMonth.CalendarInfo.ActiveDay.Date, _
                                   Nothing, _
                                   True)

                ls_SQLString = lcls_CondBuild.GetQuery()

                'Retrieve all records wrt the TmDate
                clsDataStore.Access.FillStatement(ls_SQLString, odt_DayTable)

                'Retrieve Links associated with the Timesheet
                wp_FillLink()

                'Retrieve Attachments associated with the Timesheet
                wp_FillAttachment()

                wp_FillFTP()

                'Retrieve Expenses associated with the Timesheet detail
                wp_FillGrdExp()

                ' A timesheet row with no detail rows comes back from the left joins with null
                ' detail columns, so the first row is checked and the method stops. The screen
                ' stays cleared and no total or overtime is shown. Links, attachments, FTP files
                ' and expenses were already filled above.
                If odt_DayTable.Rows.Count > 0 Then
                    If odt_DayTable.Rows.Item(0).IsNull("FromTime") = True Then
                        Exit Sub
                    ElseIf odt_DayTable.Rows.Item(0).IsNull("TmdID") = True Then
                        Exit Sub
                    End If
                End If

                'Populate controls on screen
                If Not odt_DayTable.Rows.Count <= 0 Then

                    If odt_DayTable.Rows(0).IsNull("Notes") = True Then
                        uteNotes.Text = ""
                    Else
                        uteNotes.Text = CStr(odt_DayTable.Rows(0).Item("Notes"))
                    End If

                End If


                For Each ldr_row In odt_DayTable.Rows

                    Dim ap As New Infragistics.Win.UltraWinSchedule.Appointment(umvmMonth.CalendarInfo.ActiveDay.Date.Add(CDate(ldr_row.Item("FromTime")).TimeOfDay), _
                        umvmMonth.CalendarInfo.ActiveDay.Date.Add(CDate(ldr_row.Item("ToTime")).TimeOfDay))

                    If IsDBNull(ldr_row.Item("ProjectName")) Then
                        ap.Subject = ldr_row.Item("TaskName") & vbCrLf & _
                                     ldr_row.Item("SubTaskName") & vbCrLf & _
                                     ldr_row.Item("WorkName")
                    Else
                        ap.Subject = ldr_row.Item("TaskName") & " (" & ldr_row.Item("ProjectName") & ")" & vbCrLf & _
                                     ldr_row.Item("SubTaskName") & vbCrLf & _
                                     ldr_row.Item("WorkName")
                    End If
                    ap.DataKey = ldr_row.Item("tshStaticID") ' BRIMEVAN-1627 Printing. Printing blank appointment from schedule so added primary key in DataKey

                    ' Appointments are locked so the day view shows entries read-only.
                    ap.Locked = True

                    ' The FTP, DMS and link checks each run one count query per row while enabled,
                    ' and all three set the same attachment image. Any one match marks the
                    ' appointment.
                    If FTPEnable = True Then

                        ls_SQLString = "SELECT COUNT(tmdID) FROM FtpTimesheetDetail" & _
                                   " WHERE tmdID = " & ldr_row.Item("tmdID")
                        ll_TsdID = clsDataStore.Access.GetSingleValue(ls_SQLString)

                        If ll_TsdID > 0 Then

                            ap.Appearance.Image = My.Resources.Attachment1


                        End If
                    End If

                    If DMSEnable = True Then

                        ls_SQLString = "SELECT COUNT(tmdID) FROM AttachmentTimesheetDetail" & _
                                   " WHERE tmdID = " & ldr_row.Item("tmdID")
                        ll_TsdID = clsDataStore.Access.GetSingleValue(ls_SQLString)

                        If ll_TsdID > 0 Then

                            ap.Appearance.Image = My.Resources.Attachment1


                        End If
                    End If

                    If LinkEnable = True Then

                        ls_SQLString = "SELECT COUNT(tmdID) FROM LinkTimesheetDetail" & _
                                   " WHERE tmdID = " & ldr_row.Item("tmdID")
                        ll_TsdID = clsDataStore.Access.GetSingleValue(ls_SQLString)

                        If ll_TsdID > 0 Then

                            ap.Appearance.Image = My.Resources.Attachment1


                        End If
                    End If


                    ' Appointments are added on top of whatever the day view already holds. The
                    ' tree selection clears them before calling this method.
                    udvDay.CalendarInfo.Appointments.Add(ap).BarColor = Color.DarkGray
                Next

                'Total hours work done on date
                'Sum of total hours including tasks 
                'Avoid conversion of DBNull to Double
                wd_TotNoOfhrs = IIf(IsDBNull(odt_DayTable.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE AND tsIncludeInWrkHrs=TRUE")), 0, odt_DayTable.Compute("SUM(TmdNoOfHours)", "IsDeleted=FALSE AND tsIncludeInWrkHrs=TRUE"))

                lblTotal.Text = "Total hrs   " & wd_TotNoOfhrs

                'Calculate OT hrs
                'Calculate OT on half day base hours contains +1/-1
                If wl_LvType = 7 Then
                    ld_hours = wd_BaseHrs
                    ld_hours = Math.Round(ld_hours / 2, 2)
                    If wd_TotNoOfhrs > ld_hours Then
                        wd_OThrs = Math.Round(wd_TotNoOfhrs - ld_hours, 2)
                        llOtHrs.Text = "OT hrs      " & wd_OThrs
                        llOtHrs.Visible = True
                    End If
                ElseIf wl_HllID > 0 Or wl_LvID > 0 Or wl_ReqLeave > 0 Then
                    wd_OThrs = Math.Round(wd_TotNoOfhrs, 2)
                    llOtHrs.Text = "OT hrs      " & wd_OThrs
                    llOtHrs.Visible = True
                Else
                    ' On a normal day only hours above the base count. For example, 9.5 worked
                    ' against a base of 8 gives 1.5. At or below the base the OT label is not
                    ' changed here.
                    If wd_TotNoOfhrs > wd_BaseHrs Then
                        wd_OThrs = Math.Round(wd_TotNoOfhrs - wd_BaseHrs, 2)
                        llOtHrs.Text = "OT hrs      " & wd_OThrs
                        llOtHrs.Visible = True
                    Else

                    End If
                End If

                'Fill summary grid
                wp_FillGridProSummary()

                'Fill Task Details grid
                wp_FillGridTaskSummary()


            Catch ex As Exception : MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            End Try

        Finally

            'Clear resources
            ldr_row = Nothing
            lcls_CondBuild = Nothing

        End Try

    End Sub

#Region "Form Events"

    Private Sub frmAdhocTimesheet_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            'Set to nothing
            ObjectForm.objfrmAdhocTimeSheet = Nothing

        Catch ex As Exception : MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub frmAdhocTimesheet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim udDate As Infragistics.Win.UltraWinSchedule.Day
        Dim MyDt As DateTime
        Try

            'To track if form is loaded or not
            wb_Load = True

            'Display logo as form icon
            Icon = My.Resources.GalbetiaLogo

            ' The active day is set from ObjectForm.gdt_SQLDate before the date labels, day table
            ' and summaries are filled, because all of them read ActiveDay.
            MyDt = ObjectForm.gdt_SQLDate

            udDate = umvmMonth.CalendarInfo.GetDay(MyDt, True)
            umvmMonth.CalendarInfo.ActiveDay = udDate

            'FOR SOME REASONS IF NO DATE GETS HIGHLIGTED FOR TODAY FOR DEFAULT THEN SET appointments.add(Appointment(Date.Today,TIME FROM TO TIME)= first date of calender
            umvmMonth.CalendarLook.ActiveDayAppearance.BackColor = Color.Wheat

            'Rights checking
            wp_CheckRightsOnLoad()


            'Create Employee/Project tree
            wp_CreateTreeView()

            'BRIMEVAN-778-ftp
            wp_IsFTPEnabled()

            'BRIMEVAN-3774 adhoc form screen alignment issues
            UltraCalendarInfo1.LogicalDayOffset = defaultLogicalDayOffset
            udvDay.FirstVisibleTimeSlot = udvDay.TimeSlots(18)

            lblDate.Text = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "dd")
            lblMonth.Text = MonthName(umvmMonth.CalendarInfo.ActiveDay.Date.Month, True) & Chr(32) & umvmMonth.CalendarInfo.ActiveDay.Date.Year

            'Fill day table 
            wp_DayTable()

            'Fill project summary table
            wp_ProSummary()
            'Check user right
            wp_SetControlEdition()

            'Populate controls
            wp_FillLink()
            wp_FillAttachment()
            'BRIMEVAN-778-ftp
            wp_FillFTP()
            wp_FillOTReason()
            wp_FillGrdExp()
            wp_AddTableStyles()

            'Expand tree
            tvAdhocTimesheet.Nodes(0).ExpandAll()
            wp_SetIcon()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    'Button events
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try

            'Exit form
            Me.Close()

        Catch ex As Exception : MsgBox(ex.Message, MsgBoxStyle.Critical, "btnClose_Click()")
        End Try
    End Sub

    'TreeView selection
    Private Sub tvAdhocTimesheet_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvAdhocTimesheet.AfterSelect

        'Error handling
        Dim ll_ProjectID As Object
        Dim ldr_row As DataRow
        Dim TmDt As DateTime
        Cursor = System.Windows.Forms.Cursors.WaitCursor

        Dim dla As New Infragistics.Win.Appearance

        Try

            Dim ls_sql As String
            'Date picker validation for getting timesheet entried for the selected month and selected employee
            For Each ldr_row In odt_alltable.Rows

                If UltraCalendarLook1.GetDayLook(ldr_row.Item("TmDate"), True).Appearance.ForeColor = Color.Green _
                Or UltraCalendarLook1.GetDayLook(ldr_row.Item("TmDate"), True).Appearance.ForeColor = Color.Red Then
                    UltraCalendarLook1.GetDayLook(ldr_row.Item("TmDate"), True).Appearance.ForeColor = Color.Black
                    UltraCalendarLook1.GetDayLook(ldr_row.Item("TmDate"), True).Tag = ""
                End If
            Next
            For Each ldr_row In odt_Holiday.Rows
                If UltraCalendarLook1.GetDayLook(ldr_row.Item("hllDate"), True).Appearance.ForeColor = Color.Orange Then
                    UltraCalendarLook1.GetDayLook(ldr_row.Item("hllDate"), True).Appearance.ForeColor = Color.Black
                    UltraCalendarLook1.GetDayLook(ldr_row.Item("hllDate"), True).Tag = ""
                End If
            Next
            odt_Holiday.Clear()
            odt_alltable.Clear()

            lblStatus.Visible = False
            lblStatusApproved.Visible = False
            lblStatusRejected.Visible = False
            'Only query for Timesheet if leaf is selected i.e. when Tag contains employee ID
            If IsNumeric(e.Node.Tag) Then

                'Reset calendar color
                ' BRIMEVAN-4587-As a user, I want to be able to see if there is a public holiday at any given cell
                'In adhoc we do not have daygrid(subappointment) so holidays are getting color from leave package.
                DirectCast(umvmMonth.CalendarLook, Infragistics.Win.UltraWinSchedule.UltraCalendarLook).DaysOfYearLook.Reset()

                'Retrieve project ID if Project-tree node was clicked
                If e.Node.Tag.ToString.Length >= 1 Then

                    ' The parent tag is read from its second character on. If that part is
                    ' numeric, the parent is a project and the project filter checkbox is shown.
                    ' Otherwise the checkbox is hidden and wl_ProID keeps its previous value.
                    ll_ProjectID = e.Node.Parent.Tag.ToString.Substring(1)

                    If IsNumeric(ll_ProjectID) Then
                        wl_ProID = CLng(ll_ProjectID)
                        chkShowProject.Visible = True
                    Else
                        chkShowProject.Visible = False
                    End If

                End If
                'Retrieve timesheet for employee
                ll_ProjectID = e.Node.Tag.ToString

                wl_EmpID = CLng(ll_ProjectID)
                ' Holidays must be coloured orange before the leave loop below, because that loop
                ' decides between green and orange by testing for the orange colour.
                wp_ActiveHoliday(wi_Month, wl_Year) 'BRIMEVAN-4344-Legends Should be same for Leaves and Holidays colors in Application

                ' A requested leave takes precedence over a leave set directly on the timesheet.
                ' Null leave id, include-holiday flag and name become '0'. Rows are limited to
                ' wi_Month and wl_Year for the employee.
                ls_sql = "SELECT tmdate," & ClsFieldParser.FieldIsNull("lvid", "'0'") & " as lvID, " & _
                         ClsFieldParser.FieldIsNull("lvIncludeHoliday", "'0'") & " as lvIncludeHoliday ,tmStatus_SyscID,stmID ,lvType_SyscID, " & _
                         ClsFieldParser.FieldIsNull("lvname", "'0'") & "as lvname FROM (SELECT Timesheet.tmdate," & _
                         ClsFieldParser.FieldIsNull("RequestLeave.lvID", "Leave.lvID") & "as lvid , " & _
                         ClsFieldParser.FieldIsNull("l.lvIncludeHoliday", "leave.lvIncludeHoliday") & "as lvIncludeHoliday ,Timesheet.tmStatus_SyscID,Timesheet.stmID ,Timesheet.lvType_SyscID," & _
                         ClsFieldParser.FieldIsNull("l.lvname", "leave.lvname") & "as lvname FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID)" & _
                         " LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID)  LEFT JOIN Leave as l On RequestLeave.lvID = l.lvID " & _
                         " WHERE Month(TmDate)=" & wi_Month & " AND Timesheet.empID=" & wl_EmpID & " AND Year(TmDate)=" & wl_Year & ")A ORDER By TmDate"
                ' BRIMEVAN-5933-Adhoc Timesheet: Employee on maternity leave is still able to fill Timesheet for Leave period

                clsDataStore.Access.FillStatement(ls_sql, odt_alltable)

                For Each ldr_row In odt_alltable.Rows
                    ' The same Appearance object is assigned to every day with an entry, so all of
                    ' them are shown bold.
                    dla.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                    TmDt = ldr_row.Item("TmDate")
                    UltraCalendarLook1.DaysOfYearLook().Item(TmDt).Appearance = dla

                    If Not IsDBNull(ldr_row.Item("lvType_SyscID")) Then
                        wl_LvType = ldr_row.Item("lvType_SyscID")
                    Else
                        ' Assigning Nothing to a Long stores 0, which never matches leave type 7.
                        wl_LvType = Nothing
                    End If

                    ' BRIMEVAN-4587-As a user, I want to be able to see if there is a public holiday at any given cell
                    'In adhoc we do not have daygrid(subappointment) so holidays are getting color from leave package.
                    'If both leave and holiday applicable on same day then first it getc Public colour and then Leave colour if leave is include in holiday.
                    If UltraCalendarLook1.GetDayLook(ldr_row.Item("TmDate"), True).Appearance.ForeColor = Color.Orange And ldr_row.Item("lvIncludeHoliday") = True And ldr_row.Item("lvID") > 0 Then
                        ''only if lvIncludeHoliday is true holiday color will be Green else it will be Public holiday color
                        'Color should not be overridden for holiday
                        UltraCalendarLook1.GetDayLook(ldr_row.Item("TmDate"), True).Appearance.ForeColor = Color.Green

                        If wl_LvType = 7 Then
                            UltraCalendarLook1.GetDayLook(ldr_row.Item("TmDate"), True).Tag = ldr_row.Item("lvname") & "(h)"
                        Else
                            UltraCalendarLook1.GetDayLook(ldr_row.Item("TmDate"), True).Tag = ldr_row.Item("lvname")
                        End If

                    Else
                        ' Leave on a day that is not a holiday is always shown green.
                        If UltraCalendarLook1.GetDayLook(ldr_row.Item("TmDate"), True).Appearance.ForeColor <> Color.Orange And ldr_row.Item("lvID") > 0 Then

                            UltraCalendarLook1.GetDayLook(ldr_row.Item("TmDate"), True).Appearance.ForeColor = Color.Green

                            If wl_LvType = 7 Then
                                UltraCalendarLook1.GetDayLook(ldr_row.Item("TmDate"), True).Tag = ldr_row.Item("lvname") & "(h)"
                            Else
                                UltraCalendarLook1.GetDayLook(ldr_row.Item("TmDate"), True).Tag = ldr_row.Item("lvname")
                            End If
                        End If
                    End If

                    'We Are Changeing COlor For Rejected Status In Existing Status Color is green.
                    If Not IsDBNull(ldr_row.Item("stmID")) Then
                        If ldr_row.Item("tmStatus_SyscID") = eSysChild.Rejected Then
                            UltraCalendarLook1.GetDayLook(ldr_row.Item("tmDate"), True).Appearance.ForeColor = Color.Red ' BRIMEVAN-3624 change color according to status
                        End If
                    End If


                Next
                ' With no entries for the month, all day looks are reset so nothing stays bold or
                ' coloured.
                If odt_alltable.Rows.Count = 0 Then
                    Me.umvmMonth.CalendarLook.DaysOfYearLook.Reset()
                End If
                'Clear Appointments
                udvDay.CalendarInfo.Appointments.Clear()


                'Update administrator, base hrs employee related table variables on employee change
                'BRIMEVAN-708-table variable wd_BaseHrs not getting filled.
                'Hence added the wp_GetBaseHours() in the call 
                wp_GetBaseHours()
                wp_retriveheder()
                wp_Retrieve()

                wp_CountAtt()

                wp_GetExpenseStatus()

                wp_GetOTReason()
                'Base Color Formatting Lost On Expand Tree
                wp_AddTableStyles()
            End If

        Catch ex As Exception : MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        ' The cursor is restored outside the Try, so it returns to the arrow even after an error.
        Me.Cursor = Cursors.Arrow

    End Sub


#End Region

End Class
