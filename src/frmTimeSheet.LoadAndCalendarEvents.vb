' Drives the time sheet form's opening, its month calendar and its day view of time entries for
' the current employee (ObjectForm.gl_EmpID). Loading picks an active date from where the form was
' opened, then runs the wp_ loaders in a fixed sequence and enables menus by edition and by
' license. Scrolling the month re-queries that month's time sheet rows to mark worked, leave and
' rejected days. Clicking the day view records the selected appointment in wl_StaticID and
' wl_TmdID and sets which commands apply. Adding an entry opens frmTimeDetails over the form's
' shared tables and views, then reloads the day.
#Region " Imports "

Imports System.ComponentModel
Imports System.Data.SqlClient
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinSchedule

#End Region

Partial Public Class frmTimeSheet
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Runs once when the form loads, under a wait cursor. Any exception is shown in a message box
    ''' and stops the remaining steps, but the cursor is still reset at the end.
    ''' </summary>
    Private Sub frmTimeSheet_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ldt_activedate As Date
            Dim lo_activeday As Infragistics.Win.UltraWinSchedule.Day
            Icon = My.Resources.GalbetiaLogo
            Dim ldt_today As String
            ' The active date depends on _LoadForm. InTimeSheet takes ObjectForm.gdt_SQLDate.
            ' FromMonthView takes the day of the first selected appointment in the month view, or
            ' that view's active day when nothing is selected. Any other load type uses Today.
            Select Case _LoadForm
                Case eLoadType.InTimeSheet
                    ldt_activedate = ObjectForm.gdt_SQLDate
                Case eLoadType.FromMonthView
                    If ObjectForm.objfrmMonthview.UmvsMonthview.CalendarInfo.SelectedAppointments.Count > 0 Then
                        ldt_activedate = ObjectForm.objfrmMonthview.UmvsMonthview.CalendarInfo.SelectedAppointments.Item(0).Day.Date
                        ' The label text set here is replaced later in this method, once the
                        ' active day is known.
                        lblDateRange.Text = ObjectForm.objfrmMonthview.UmvsMonthview.CalendarInfo.SelectedAppointments.Item(0).Day.Date
                        umvmMonth.CalendarInfo.GetDay(ldt_activedate, True).Selected = True
                    Else
                        ldt_activedate = ObjectForm.objfrmMonthview.UmvsMonthview.CalendarInfo.ActiveDay.Date
                    End If
                Case Else
                    ldt_activedate = Today
            End Select
            ' Passing True to GetDay asks the calendar for the day object for that date, so it can
            ' be made the active day.
            lo_activeday = umvmMonth.CalendarInfo.GetDay(ldt_activedate, True)

            umvmMonth.CalendarInfo.ActiveDay = lo_activeday
            umvmMonth.CalendarLook.ActiveDayAppearance.BackColor = Color.Wheat
            ' ldt_today is a String, so it holds the active date as text. It is compared with
            ' wdt_BackDate further down.
            ldt_today = umvmMonth.CalendarInfo.ActiveDay.Date

            ' The fifth group of the explorer bar (index 4) is hidden on every load.
            uebMyTimesheet.Groups(4).Visible = False
            wp_CheckRightsOnLoad()
            wp_Datatable()
            wp_IsFTPEnabled()

            ' Builds the date label as day, short month name and year. For example, 5 March 2024
            ' gives "5, Mar 2024".
            Me.lblDateRange.Text = umvmMonth.CalendarInfo.ActiveDay.Date.Day & ", " & MonthName(umvmMonth.CalendarInfo.ActiveDay.Date.Month, True) & " " & umvmMonth.CalendarInfo.ActiveDay.Date.Year
            Me.lblDate.Text = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "dd")
            Me.lblMonth.Text = MonthName(umvmMonth.CalendarInfo.ActiveDay.Date.Month, True) & " " & umvmMonth.CalendarInfo.ActiveDay.Date.Year
            ' The total label is shown only for license type 0 when the edition is not 1. Every
            ' other combination hides both total labels.
            If lg_LicenseType = 0 And lg_Edition <> 1 Then
                Me.lblTimeSheetTotal.Visible = True
            Else
                lblTmsDateTotal.Visible = False
                lblTimeSheetTotal.Visible = False
            End If
            UltraCalendarInfo1.LogicalDayOffset = defaultLogicalDayOffset
            ' Scrolls the day view so that time slot index 18 is the first visible slot. The time
            ' this stands for depends on the slot interval and LogicalDayOffset set just above.
            udvDay.FirstVisibleTimeSlot = udvDay.TimeSlots(18)

            wp_DayTable()
            wp_ProSummary()
            wp_GetOTHours()
            wp_SetControlEdition()

            wp_retriveheder()
            wp_FillLink()
            wp_FillAttachment()
            wp_FillFTP()
            wp_FillGrdExp()
            wp_CountAtt()
            wp_GetExpenseStatus()

            wp_GetHolID()
            wp_RetrieveToday()
            wp_AddTableStyles()

            ' For edition 3 each context menu item copies the enabled state of its matching item
            ' in frmMainEnterprise's menu. tsmiExpenseDetail is assigned twice, and the later
            ' check on "mnuMyEpenseDetails" decides its final state.
            If lg_Edition = 3 Then
                If frmMainEnterprise.utmMenu.Tools("mnuMyTimesheetSubmit").SharedProps.Enabled = True Then
                    tsmiSubmit.Enabled = True
                Else
                    tsmiSubmit.Enabled = False
                End If
                If frmMainEnterprise.utmMenu.Tools("mnuMyEpenseSubmit").SharedProps.Enabled = True Then
                    tsmiExpenseDetail.Enabled = True
                Else
                    tsmiExpenseDetail.Enabled = False
                End If
                If frmMainEnterprise.utmMenu.Tools("mnuMyLeaveRequest").SharedProps.Enabled = True Then
                    tsmiRequest.Enabled = True
                Else
                    tsmiRequest.Enabled = False
                End If
                If frmMainEnterprise.utmMenu.Tools("mnuPMTimesheetDetails").SharedProps.Enabled = True Then
                    tsmiApprove.Enabled = True
                Else
                    tsmiApprove.Enabled = False
                End If
                If frmMainEnterprise.utmMenu.Tools("mnuMyEpenseDetails").SharedProps.Enabled = True Then
                    tsmiExpenseDetail.Enabled = True
                Else
                    tsmiExpenseDetail.Enabled = False
                End If

                If frmMainEnterprise.utmMenu.Tools("mnuPMLeaveDetails").SharedProps.Enabled = True Then
                    tsmiLeaveApprove.Enabled = True
                Else
                    tsmiLeaveApprove.Enabled = False
                End If
            End If
            ' Entry, Value and both Subscriber editions skip these extra loaders. The Enterprise
            ' and Value_Enterprise editions load the forgotten-date, recent-task, overtime-reason
            ' and reject-reason data. Any other edition loads the same data and also shows picLock
            ' when the active date falls before wdt_BackDate.
            Select Case lg_Edition
                Case eLicenseEdition.Entry, eLicenseEdition.Value, eLicenseEdition.Subscriber, eLicenseEdition.Subscriber_Enterprise
                    'Do Nothing

                Case eLicenseEdition.Enterprise, eLicenseEdition.Value_Enterprise
                    wp_ForgotTmsDate()
                    wp_FillRecentTask()
                    wp_GetOTReason()
                    wp_GetRejectReason()

                Case Else
                    wp_GetBackDateEntry()
                    If ldt_today < wdt_BackDate Then
                        picLock.Visible = True
                    Else
                        picLock.Visible = False
                    End If
                    wp_ForgotTmsDate()
                    wp_FillRecentTask()
                    wp_GetOTReason()
                    wp_GetRejectReason()

            End Select
            ' For license modes other than Unregistered and Autoregister, the month calendar
            ' cannot move past the license expiry date.
            If lg_LicenseType <> eLicenseModeEnum.Unregistered And lg_LicenseType <> eLicenseModeEnum.Autoregister Then
                umvmMonth.CalendarInfo.MaxDate = CType(og_License.ExpiryDate, DateTime)
            End If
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
    ''' Clears the form reference held in ObjectForm, so code elsewhere sees that no time sheet form
    ''' is open once this one closes.
    ''' </summary>
    Private Sub frmTimeSheet_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ObjectForm.objfrmTimeSheet = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Runs before the month view scrolls. It reloads odt_alltable for the new first month and
    ''' restyles each day that has a time sheet row. wl_Year and wi_Month are stored for use by
    ''' other members.
    ''' </summary>
    Private Sub umvmMonth_BeforeMonthScroll(ByVal sender As System.Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeMonthScrollEventArgs) Handles umvmMonth.BeforeMonthScroll
        Me.Cursor = Cursors.WaitCursor
        ' A single Appearance instance is made bold and assigned to every matching day, so all
        ' those days share one appearance object.
        Dim lo_Appearance As New Infragistics.Win.Appearance
        Try
            Dim ldt_tmdate As Date
            Dim lo_Row As DataRow
            Dim ls_sql As String
            odt_alltable.Clear()
            wl_Year = e.NewFirstMonth.Year.YearNumber
            wi_Month = e.NewFirstMonth.MonthNumber
            ' wp_ActiveHoliday runs before the loop. The loop then reads day forecolors, so the
            ' orange test depends on what wp_ActiveHoliday has already set.
            wp_ActiveHoliday(wi_Month, wl_Year)
            ' The inner query left-joins Timesheet to Leave directly and to Leave again through
            ' RequestLeave. It combines each pair of leave columns with
            ' ClsFieldParser.FieldIsNull. The outer query applies FieldIsNull again with '0' to
            ' lvid, lvIncludeHoliday and lvname. Rows are limited to the new month and year for
            ' the current employee and sorted by date.
            ls_sql = "SELECT tmdate," & ClsFieldParser.FieldIsNull("lvid", "'0'") & " " & _
                        "as lvID, " & ClsFieldParser.FieldIsNull("lvIncludeHoliday", "'0'") & " " & _
                        "as lvIncludeHoliday ,tmStatus_SyscID,stmID ,lvType_SyscID, " & ClsFieldParser.FieldIsNull("lvname", "'0'") & _
                        "as lvname" & _
                          " FROM (SELECT Timesheet.tmdate," & ClsFieldParser.FieldIsNull("RequestLeave.lvID", "Leave.lvID") & "as lvid , " & ClsFieldParser.FieldIsNull("l.lvIncludeHoliday", "leave.lvIncludeHoliday") & "as lvIncludeHoliday" & " ,Timesheet.tmStatus_SyscID,Timesheet.stmID ,Timesheet.lvType_SyscID," & ClsFieldParser.FieldIsNull("l.lvname", "leave.lvname") & "as lvname" & _
                                  " FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID)" & _
                                    " LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID) " & _
                                      " LEFT JOIN Leave as l On RequestLeave.lvID = l.lvID " & _
                                    " WHERE Month(TmDate)=" & wi_Month & _
                                    " AND Timesheet.empID=" & ObjectForm.gl_EmpID & _
                                    " AND Year(TmDate)=" & wl_Year & ")A" & _
                                    " ORDER By TmDate"

            clsDataStore.Access.FillStatement(ls_sql, odt_alltable)
            For Each lo_Row In odt_alltable.Rows
                lo_Appearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
                ' Every date that has a time sheet row is drawn in bold, whatever its leave or
                ' status.
                ldt_tmdate = lo_Row.Item("TmDate")
                UltraCalendarLook1.DaysOfYearLook(ldt_tmdate).Appearance = lo_Appearance
                ' ObjectForm.wl_LvType is overwritten on each row. After the loop it holds the
                ' last row's value, or nothing new if no rows came back, and tsmAdd_Click later
                ' passes that value on as HalfDay.
                If Not IsDBNull(lo_Row.Item("lvType_SyscID")) Then
                    ObjectForm.wl_LvType = CType(lo_Row.Item("lvType_SyscID"), Int64)
                Else
                    ObjectForm.wl_LvType = 0
                End If
                ' A leave day (lvID > 0) turns green and takes the leave name as its tag. An
                ' orange day turns green only when its leave has lvIncludeHoliday set. For
                ' example, an orange day with lvID 3 and lvIncludeHoliday False stays orange and
                ' gets no tag. A leave type of 7 adds "(h)" to the tag.
                If UltraCalendarLook1.GetDayLook(lo_Row.Item("TmDate"), True).Appearance.ForeColor = Color.Orange And lo_Row.Item("lvIncludeHoliday") = True And lo_Row.Item("lvID") > 0 Then
                    UltraCalendarLook1.GetDayLook(lo_Row.Item("TmDate"), True).Appearance.ForeColor = Color.Green
                    If ObjectForm.wl_LvType = 7 Then
                        UltraCalendarLook1.GetDayLook(lo_Row.Item("TmDate"), True).Tag = lo_Row.Item("lvname") & "(h)"
                    Else
                        UltraCalendarLook1.GetDayLook(lo_Row.Item("TmDate"), True).Tag = lo_Row.Item("lvname")
                    End If
                ElseIf UltraCalendarLook1.GetDayLook(lo_Row.Item("TmDate"), True).Appearance.ForeColor <> Color.Orange And lo_Row.Item("lvID") > 0 Then
                    UltraCalendarLook1.GetDayLook(lo_Row.Item("TmDate"), True).Appearance.ForeColor = Color.Green
                    If ObjectForm.wl_LvType = 7 Then
                        UltraCalendarLook1.GetDayLook(lo_Row.Item("TmDate"), True).Tag = lo_Row.Item("lvname") & "(h)"
                    Else
                        UltraCalendarLook1.GetDayLook(lo_Row.Item("TmDate"), True).Tag = lo_Row.Item("lvname")
                    End If
                End If
                ' Runs after the leave colouring, so a rejected entry turns red even on a day just
                ' set green. Rows without stmID are never marked red.
                If Not IsDBNull(lo_Row.Item("stmID")) Then
                    If lo_Row.Item("tmStatus_SyscID") = eSysChild.Rejected Then

                        UltraCalendarLook1.GetDayLook(lo_Row.Item("tmDate"), True).Appearance.ForeColor = Color.Red
                    End If
                End If

            Next
            ' When the month has no time sheet rows, all per-day looks on umvmMonth's CalendarLook
            ' are reset.
            If odt_alltable.Rows.Count = 0 Then
                umvmMonth.CalendarLook.DaysOfYearLook.Reset()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Finds which appointment is selected in the day view, stores its key, and sets which commands
    ''' and attachment options apply.
    ''' </summary>
    Private Sub udvDay_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles udvDay.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim ll_row As Long
            Dim lo_row As DataRow
            ' Starts each click with no selection and every add, edit and delete command enabled.
            ' The branches below then turn off what does not apply.
            wl_StaticID = 0
            tsmAdd.Enabled = True
            tsmEdit.Enabled = True
            tsmDelete.Enabled = True
            btnAdd.Enabled = True
            btnEdit.Enabled = True
            btnDelete.Enabled = True
            tsbAdd.Enabled = True
            tsbEdit.Enabled = True
            tsbDelete.Enabled = True
            ' Only the first selected appointment counts. Its DataKey becomes wl_StaticID, and the
            ' appointment is kept in OAppointment.
            For Each objAppointment As Object In udvDay.CalendarInfo.SelectedAppointments.All
                OAppointment = CType(objAppointment, Appointment)
                wl_StaticID = OAppointment.DataKey
                Exit For
            Next
            ' With no appointment selected (wl_StaticID 0), edit and delete are turned off and the
            ' open-attachment item is hidden. With one selected, add is turned off, and the
            ' open-attachment item is shown only for editions not in the listed set.
            If wl_StaticID = 0 Then
                tsmEdit.Enabled = False
                tsmDelete.Enabled = False
                btnEdit.Enabled = False
                btnDelete.Enabled = False
                tsbEdit.Enabled = False
                tsbDelete.Enabled = False
                tsmOpenAtt.Visible = False
            Else
                tsmAdd.Enabled = False
                btnAdd.Enabled = False
                tsbAdd.Enabled = False
                Select Case lg_Edition
                    Case eLicenseEdition.Entry, eLicenseEdition.Enterprise, eLicenseEdition.Value, eLicenseEdition.Subscriber, eLicenseEdition.Subscriber_Enterprise, eLicenseEdition.Value_Enterprise
                        'Do Nothing
                    Case Else
                        tsmOpenAtt.Visible = True
                End Select

            End If
            ' Runs after the defaults above, so the rights check has the last word over those
            ' command states.
            wp_CheckRightsOnClick()
            ' Find looks wl_StaticID up by odt_DayTable's primary key. If no row matches, Find
            ' returns Nothing and IndexOf returns -1, so the details step is skipped.
            lo_row = odt_DayTable.Rows.Find(wl_StaticID)
            ll_row = odt_DayTable.Rows.IndexOf(lo_row)
            If ll_row <> -1 Then
                wl_TmdID = odt_DayTable.Rows(ll_row).Item("tmdID")
                wd_NoofHrs = odt_DayTable.Rows(ll_row).Item("TmdNoOfHours")

                ' Queries the attachment-link tables for each enabled source (FTP, DMS
                ' attachments, links). The open-attachment item is enabled when any of them counts
                ' a row for wl_TmdID. For example, with FTP and links enabled, an FTP count of 0
                ' and a link count of 2 enable it.
                If FTPEnable = True And DMSEnable = True And LinkEnable = True Then
                    Dim ls_sql As String
                    Dim ll_FtpCount As Long
                    Dim ll_AttCount As Long
                    Dim ll_LinkCount As Long
                    ls_sql = "SELECT COUNT(tmdID) FROM FtpTimesheetDetail WHERE tmdID = " & wl_TmdID
                    ll_FtpCount = clsDataStore.Access.GetSingleValue(ls_sql)

                    ls_sql = "SELECT COUNT(tmdID) FROM AttachmentTimesheetDetail WHERE tmdID = " & wl_TmdID
                    ll_AttCount = clsDataStore.Access.GetSingleValue(ls_sql)

                    ls_sql = "SELECT COUNT(tmdID) FROM LinkTimesheetDetail WHERE tmdID = " & wl_TmdID
                    ll_LinkCount = clsDataStore.Access.GetSingleValue(ls_sql)
                    If ll_FtpCount > 0 Or ll_AttCount > 0 Or ll_LinkCount > 0 Then
                        tsmOpenAtt.Enabled = True
                    Else
                        tsmOpenAtt.Enabled = False
                    End If
                ElseIf FTPEnable = True And DMSEnable = True Then

                    Dim ls_sql As String
                    Dim ll_FtpCount As Long
                    Dim ll_AttCount As Long
                    ls_sql = "SELECT COUNT(tmdID) FROM FtpTimesheetDetail WHERE tmdID = " & wl_TmdID
                    ll_FtpCount = clsDataStore.Access.GetSingleValue(ls_sql)

                    ls_sql = "SELECT COUNT(tmdID) FROM AttachmentTimesheetDetail WHERE tmdID = " & wl_TmdID
                    ll_AttCount = clsDataStore.Access.GetSingleValue(ls_sql)

                    If ll_FtpCount > 0 Or ll_AttCount > 0 Then
                        tsmOpenAtt.Enabled = True
                    Else
                        tsmOpenAtt.Enabled = False
                    End If

                ElseIf FTPEnable = True And LinkEnable = True Then
                    Dim ls_sql As String
                    Dim ll_FtpCount As Long
                    Dim ll_LinkCount As Long
                    ls_sql = "SELECT COUNT(tmdID) FROM FtpTimesheetDetail WHERE tmdID = " & wl_TmdID
                    ll_FtpCount = clsDataStore.Access.GetSingleValue(ls_sql)

                    ls_sql = "SELECT COUNT(tmdID) FROM LinkTimesheetDetail WHERE tmdID = " & wl_TmdID
                    ll_LinkCount = clsDataStore.Access.GetSingleValue(ls_sql)

                    If ll_FtpCount > 0 Or ll_LinkCount > 0 Then
                        tsmOpenAtt.Enabled = True
                    Else
                        tsmOpenAtt.Enabled = False
                    End If

                ElseIf DMSEnable = True And LinkEnable = True Then
                    Dim ls_sql As String
                    Dim ll_AttCount As Long
                    Dim ll_LinkCount As Long
                    ls_sql = "SELECT COUNT(tmdID) FROM AttachmentTimesheetDetail WHERE tmdID = " & wl_TmdID
                    ll_AttCount = clsDataStore.Access.GetSingleValue(ls_sql)

                    ls_sql = "SELECT COUNT(tmdID) FROM LinkTimesheetDetail WHERE tmdID = " & wl_TmdID
                    ll_LinkCount = clsDataStore.Access.GetSingleValue(ls_sql)

                    If ll_AttCount > 0 Or ll_LinkCount > 0 Then
                        tsmOpenAtt.Enabled = True
                    Else
                        tsmOpenAtt.Enabled = False
                    End If

                Else
                    ' Reached when at most one source is enabled. Each enabled source below sets
                    ' tsmOpenAtt.Enabled from its own count.
                    If FTPEnable = True Then
                        Dim ls_sql As String
                        Dim ll_FtpCount As Long
                        ls_sql = "SELECT COUNT(tmdID) FROM FtpTimesheetDetail WHERE tmdID = " & wl_TmdID
                        ll_FtpCount = clsDataStore.Access.GetSingleValue(ls_sql)

                        If ll_FtpCount > 0 Then
                            tsmOpenAtt.Enabled = True
                        Else
                            tsmOpenAtt.Enabled = False
                        End If
                    End If

                    If DMSEnable = True Then
                        Dim ls_sql As String
                        Dim ll_AttCount As Long
                        ls_sql = "SELECT COUNT(tmdID) FROM AttachmentTimesheetDetail WHERE tmdID = " & wl_TmdID
                        ll_AttCount = clsDataStore.Access.GetSingleValue(ls_sql)

                        If ll_AttCount > 0 Then
                            tsmOpenAtt.Enabled = True
                        Else
                            tsmOpenAtt.Enabled = False
                        End If

                    End If

                    If LinkEnable = True Then
                        Dim ls_sql As String
                        Dim ll_LinkCount As Long

                        ls_sql = "SELECT COUNT(tmdID) FROM LinkTimesheetDetail WHERE tmdID = " & wl_TmdID
                        ll_LinkCount = clsDataStore.Access.GetSingleValue(ls_sql)

                        If ll_LinkCount > 0 Then
                            tsmOpenAtt.Enabled = True
                        Else
                            tsmOpenAtt.Enabled = False
                        End If

                    End If

                End If
                If odt_DayTable.Rows.Count = 0 Then
                    MsgBox("Their is no Task!!!", MsgBoxStyle.Information, "TimeTracker")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' One handler serves the add menu item, button and toolbar button. It opens frmTimeDetails as
    ''' a modal dialog and reloads the day afterwards.
    ''' </summary>
    Private Sub tsmAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmAdd.Click, btnAdd.Click, tsbAdd.Click
        Me.Cursor = Cursors.WaitCursor
        Dim lo_Add As New frmTimeDetails

        Try
            Dim ls_date As String
            ls_date = umvmMonth.CalendarInfo.ActiveDay.Date
            ' Adding is refused for a date before wdt_BackDate unless wb_CanEdit is set or the
            ' rejected-status label is visible. It is also refused when wl_StatusID is 4 or 6,
            ' with the submitted/approved message.
            If ls_date < wdt_BackDate And wb_CanEdit = False And lblStatusRejected.Visible = False Then
                MsgBox("Timesheet is locked for backdated entry", MsgBoxStyle.Critical, "TimeTracker")
            ElseIf wl_StatusID = 4 Or wl_StatusID = 6 Then
                MsgBox("Timesheet is already Submitted/Approved, hence cannot be modified", MsgBoxStyle.Critical, "TimeTracker")
            Else
                ' The dialog gets the form's own tables and calendar controls rather than separate
                ' ones. StaticID is 0, the same value udvDay_Click uses when no appointment is
                ' selected.
                With lo_Add
                    .StaticID = 0
                    .odt_TimeDetails = odt_DayTable
                    .odt_ProSum = odt_ProSummary
                    .odt_TaskSum = odt_TaskSummary
                    .o_Dayview = udvDay
                    .o_MonthView = umvmMonth
                    .wl_EmployeeID = ObjectForm.gl_EmpID
                    .HolidayID = wl_HllID
                    .ReqLeaveID = wl_ReqLeave
                    .LeaveID = wl_LvID
                    .HalfDay = ObjectForm.wl_LvType
                    .OTHrs = wd_OThrs
                    .ForGotTmsDate = ws_ForogotTmsDate
                    .ShowDialog()
                End With

                ' Runs only after the modal dialog closes. It clears the appointments and the day
                ' table before wp_Retrieve reloads them, so rows are not loaded twice.
                udvDay.CalendarInfo.Appointments.Clear()
                odt_DayTable.Clear()
                wp_Retrieve()
                wp_GetTmID()

                wp_Appearance()
                wp_GetOTReason()
                wp_AddTableStyles()

                ' The recent task list is refreshed for every edition except Entry, Value and the
                ' two Subscriber editions.
                Select Case lg_Edition
                    Case eLicenseEdition.Entry, eLicenseEdition.Value, eLicenseEdition.Subscriber, eLicenseEdition.Subscriber_Enterprise
                        'Do Nothing
                    Case Else
                        wp_FillRecentTask()
                End Select

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ' The Finally block disposes the dialog even when showing it or reloading the day
            ' fails.
            lo_Add.Dispose()
            lo_Add = Nothing
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
