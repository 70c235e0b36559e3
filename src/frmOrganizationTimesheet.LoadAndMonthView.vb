' Shows one employee's timesheet month on an Infragistics month view, and reloads the day-level
' panels when the selected employee, day or month changes. Selecting a tree node with a numeric
' tag sets wl_EmpID. The tree handler and the month-scroll handler then use the same steps: clear
' the old leave, rejected and holiday colours, query the month's timesheet rows into odt_alltable,
' and recolour the day looks. These handlers share form fields: wl_EmpID, wi_Month, wl_Year,
' wl_LvType, odt_alltable and odt_Holiday. The day-level refresh calls wp_retriveheder,
' wp_Retrieve, wp_CountAtt, wp_GetExpenseStatus, wp_GetOTReason and wp_AddTableStyles in the same
' order in every handler that uses it.
Imports Infragistics.Win

Partial Public Class frmOrganizationTimesheet
    Inherits System.Windows.Forms.Form
    Implements IMaster

    Private Sub frmOrganizationTimesheet_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Clears the shared reference to this form held in ObjectForm, so that reference no
            ' longer points at the closed instance.
            ObjectForm.objfrmOrgTimesheet = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    Private Sub frmOrganizationTimesheet_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' The cursor is set outside the Try block, and the Catch only shows a message box, so the
        ' arrow cursor at the end is restored even when a step fails.
        Me.Cursor = Cursors.WaitCursor
        Dim gDay As Infragistics.Win.UltraWinSchedule.Day
        Dim ldtSelect As DateTime
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            ldtSelect = ObjectForm.gdt_SQLDate
            ' The True argument to GetDay asks the calendar info for a Day object for this date,
            ' so that day can be made active at start-up.
            gDay = umvmMonth.CalendarInfo.GetDay(ldtSelect, True)
            umvmMonth.CalendarInfo.ActiveDay = gDay
            umvmMonth.CalendarLook.ActiveDayAppearance.BackColor = Color.Wheat
            Call wp_CheckRightsOnLoad()
            Call wp_CreateTreeView()
            Call wp_IsFTPEnabled()
            UltraCalendarInfo1.LogicalDayOffset = defaultLogicalDayOffset
            udvDay.FirstVisibleTimeSlot = udvDay.TimeSlots(18)
            ' The day label shows the two-digit day of the active day, so day 5 reads "05". The
            ' month label shows the abbreviated month name followed by the year.
            lblDate.Text = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "dd")
            lblMonth.Text = MonthName(umvmMonth.CalendarInfo.ActiveDay.Date.Month, True) & " " & umvmMonth.CalendarInfo.ActiveDay.Date.Year

            ' These calls run in a fixed sequence after the calendar and tree are ready, so any of
            ' them that reads the active day sees the date set above.
            Call wp_DayTable()
            Call wp_ProSummary()
            Call wp_SetControlEdition()
            Call wp_FillLink()
            Call wp_FillAttachment()
            Call wp_FillFTP()
            Call wp_FillGrdExp()
            Call wp_AddTableStyles()
            ' Expands the first root node only. If the tree has no nodes, Item(0) throws, and the
            ' Catch reports the error; the steps after it are skipped.
            tvOrgTimesheet.Nodes.Item(0).Expand()
            Call wp_SetIcon()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try


    End Sub

    ''' <summary>
    ''' Switches the month colouring to the employee whose node was clicked and reloads the
    ''' day-level panels. Nodes whose Tag is not numeric only clear the old marks.
    ''' </summary>
    Private Sub tvOrgTimesheet_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvOrgTimesheet.AfterSelect
        Me.Cursor = Cursors.WaitCursor
        Dim lAppear As New Infragistics.Win.Appearance
        Dim ldtSelect As DateTime
        Dim ls_Date As String
        Dim lQry As String
        Dim row As DataRow
        Try
            ' These loops undo last run's leave, rejected and holiday colours and tags. They read
            ' the old tables, so they must run before those tables are cleared below.
            For Each row In odt_alltable.Rows

                If UltraCalendarLook1.GetDayLook(row("TmDate"), True).Appearance.ForeColor = Color.Green _
                Or UltraCalendarLook1.GetDayLook(row("TmDate"), True).Appearance.ForeColor = Color.Red Then
                    UltraCalendarLook1.GetDayLook(row("TmDate"), True).Appearance.ForeColor = Color.Black
                    UltraCalendarLook1.GetDayLook(row("TmDate"), True).Tag = ""

                End If
            Next

            For Each row In odt_Holiday.Rows

                If UltraCalendarLook1.GetDayLook(row("hllDate"), True).Appearance.ForeColor = Color.Orange Then
                    UltraCalendarLook1.GetDayLook(row("hllDate"), True).Appearance.ForeColor = Color.Black
                    UltraCalendarLook1.GetDayLook(row("hllDate"), True).Tag = ""

                End If
            Next

            ' Both tables are emptied even when the node is not an employee, so no marks from the
            ' previous employee survive.
            odt_Holiday.Clear()
            odt_alltable.Clear()
            lblStatus.Visible = False
            lblStatusApproved.Visible = False
            lblStatusRejected.Visible = False
            If IsNumeric(e.Node.Tag) = True Then
                ' Clears all per-day looks, including the bold font, before the new employee's
                ' days are painted.
                umvmMonth.CalendarLook.DaysOfYearLook.Reset()

                wl_EmpID = CLng(e.Node.Tag)
                ' Runs before the leave loop. That loop branches on whether a day is already
                ' orange, the colour the reset loops link to odt_Holiday dates.
                wp_ActiveHoliday(wi_Month, wl_Year)
                ' Returns one row per timesheet date for this employee in wi_Month/wl_Year, in
                ' date order. The leave id, the include-holiday flag and the leave name are each
                ' taken through FieldIsNull. The leave linked through RequestLeave (alias l) is
                ' passed first, and the leave linked directly on Timesheet is passed second.
                lQry = "SELECT tmdate," & ClsFieldParser.FieldIsNull("lvid", "'0'") & " as lvID, " & ClsFieldParser.FieldIsNull("lvIncludeHoliday", "'0'") & " as lvIncludeHoliday ,tmStatus_SyscID,stmID ,lvType_SyscID, " & ClsFieldParser.FieldIsNull("lvname", "'0'") & "as lvname FROM (SELECT Timesheet.tmdate," & ClsFieldParser.FieldIsNull("RequestLeave.lvID", "Leave.lvID") & "as lvid , " & ClsFieldParser.FieldIsNull("l.lvIncludeHoliday", "leave.lvIncludeHoliday") & "as lvIncludeHoliday ,Timesheet.tmStatus_SyscID,Timesheet.stmID ,Timesheet.lvType_SyscID," & ClsFieldParser.FieldIsNull("l.lvname", "leave.lvname") & "as lvname FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID)  LEFT JOIN Leave as l On RequestLeave.lvID = l.lvID  WHERE Month(TmDate)=" & wi_Month & " AND Timesheet.empID=" & wl_EmpID & " AND Year(TmDate)=" & wl_Year & ")A ORDER By TmDate"


                Call clsDataStore.Access.FillStatement(lQry, odt_alltable)
                For Each row In odt_alltable.Rows
                    ' A single Appearance object is shared by every day that has a row. Each such
                    ' day is shown in bold, whatever its status.
                    lAppear.FontData.Bold = DefaultableBoolean.True
                    ldtSelect = CDate(row("TmDate"))
                    UltraCalendarLook1.DaysOfYearLook(ldtSelect).Appearance = lAppear

                    ' A null leave type becomes 0, so only rows whose type is exactly 7 get the
                    ' "(h)" suffix below.
                    If (IsDBNull(row("lvType_SyscID")) = False) Then
                        wl_LvType = CLng(row("lvType_SyscID"))
                    Else
                        wl_LvType = 0
                    End If

                    ' Picks the leave colour. An orange day turns green only when its leave counts
                    ' holidays (lvIncludeHoliday True) and lvID > 0. A non-orange day turns green
                    ' whenever lvID > 0. Example: an orange day with lvIncludeHoliday False stays
                    ' orange with no tag. A plain day with lvID 3, lvname "X" and type 7 turns
                    ' green, tagged "X(h)".
                    If (UltraCalendarLook1.GetDayLook(row("TmDate"), True).Appearance.ForeColor = Color.Orange And row("lvIncludeHoliday") = True And row("lvID") > 0) Then
                        UltraCalendarLook1.GetDayLook(row("TmDate"), True).Appearance.ForeColor = Color.Green
                        If wl_LvType = 7 Then
                            UltraCalendarLook1.GetDayLook(row("TmDate"), True).Tag = row("lvname") & "(h)"
                        Else
                            UltraCalendarLook1.GetDayLook(row("TmDate"), True).Tag = row("lvname")
                        End If
                    ElseIf (UltraCalendarLook1.GetDayLook(row("TmDate"), True).Appearance.ForeColor <> Color.Orange And row("lvID") > 0) Then
                        UltraCalendarLook1.GetDayLook(row("TmDate"), True).Appearance.ForeColor = Color.Green
                        If wl_LvType = 7 Then
                            UltraCalendarLook1.GetDayLook(row("TmDate"), True).Tag = row("lvname") & "(h)"
                        Else
                            UltraCalendarLook1.GetDayLook(row("TmDate"), True).Tag = row("lvname")
                        End If

                    End If


                    ' Runs after the leave branch, so a rejected status turns the day red even
                    ' when it was just marked green. The status is checked only when the row has
                    ' an stmID.
                    If IsDBNull(row("stmID")) = False Then
                        If (row("tmStatus_SyscID") = modLogin.eSysChild.Rejected) Then
                            UltraCalendarLook1.GetDayLook(row("tmDate"), True).Appearance.ForeColor = Color.Red
                        End If
                    End If
                Next

                ' With no timesheet rows for the month, the day looks are reset once more so the
                ' month shows no marks.
                If odt_alltable.Rows.Count = 0 Then
                    umvmMonth.CalendarLook.DaysOfYearLook.Reset()

                End If

                ' Clears the day view's appointments before wp_Retrieve runs, so entries from the
                ' previous employee are not left mixed in.
                udvDay.CalendarInfo.Appointments.Clear()
                Call wp_GetBaseHours()
                Call wp_retriveheder()
                Call wp_Retrieve()

                ls_Date = CStr(umvmMonth.CalendarInfo.ActiveDay.Date)

                wp_CountAtt()
                wp_GetExpenseStatus()
                wp_GetOTReason()
                Call wp_AddTableStyles()
            End If


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Runs before the view moves to a new month. It repaints leave and rejected marks for the
    ''' employee already selected in wl_EmpID.
    ''' </summary>
    Private Sub umvmMonth_BeforeMonthScroll(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeMonthScrollEventArgs) Handles umvmMonth.BeforeMonthScroll
        Dim lAppear As New Infragistics.Win.Appearance
        Dim ldtSelect As DateTime
        Dim lQry As String
        Dim row As DataRow
        Try
            lblStatus.Visible = False
            lblStatusApproved.Visible = False
            lblStatusRejected.Visible = False

            ' Uses the tables of the month being left. These reset loops must run before the Clear
            ' calls below, or the old dates could not be found.
            For Each row In odt_alltable.Rows
                If UltraCalendarLook1.GetDayLook(row("TmDate"), True).Appearance.ForeColor = Color.Green _
                Or UltraCalendarLook1.GetDayLook(row("TmDate"), True).Appearance.ForeColor = Color.Red Then
                    UltraCalendarLook1.GetDayLook(row("TmDate"), True).Appearance.ForeColor = Color.Black
                    UltraCalendarLook1.GetDayLook(row("TmDate"), True).Tag = ""
                End If
            Next

            For Each row In odt_Holiday.Rows
                If UltraCalendarLook1.GetDayLook(row("hllDate"), True).Appearance.ForeColor = Color.Orange Then
                    UltraCalendarLook1.GetDayLook(row("hllDate"), True).Appearance.ForeColor = Color.Black
                    UltraCalendarLook1.GetDayLook(row("hllDate"), True).Tag = ""
                End If
            Next

            odt_Holiday.Clear()
            odt_alltable.Clear()

            ' The target month comes from the event arguments, not from the calendar, which has
            ' not scrolled yet. These fields are then used by the query and by wp_ActiveHoliday.
            wl_Year = e.NewFirstMonth.Year.YearNumber
            wi_Month = e.NewFirstMonth.MonthNumber
            wl_Count = e.NewFirstMonth.DaysInMonth

            wp_ActiveHoliday(wi_Month, wl_Year)

            lQry = "SELECT tmdate," & ClsFieldParser.FieldIsNull("lvid", "'0'") & " as lvID, " & ClsFieldParser.FieldIsNull("lvIncludeHoliday", "'0'") & " as lvIncludeHoliday ,tmStatus_SyscID,stmID ,lvType_SyscID, " & ClsFieldParser.FieldIsNull("lvname", "'0'") & "as lvname FROM (SELECT Timesheet.tmdate," & ClsFieldParser.FieldIsNull("RequestLeave.lvID", "Leave.lvID") & "as lvid , " & ClsFieldParser.FieldIsNull("l.lvIncludeHoliday", "leave.lvIncludeHoliday") & "as lvIncludeHoliday ,Timesheet.tmStatus_SyscID,Timesheet.stmID ,Timesheet.lvType_SyscID," & ClsFieldParser.FieldIsNull("l.lvname", "leave.lvname") & "as lvname FROM ((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID)  LEFT JOIN Leave as l On RequestLeave.lvID = l.lvID  WHERE Month(TmDate)=" & wi_Month & " AND Timesheet.empID=" & wl_EmpID & " AND Year(TmDate)=" & wl_Year & ")A ORDER By TmDate"

            Call clsDataStore.Access.FillStatement(lQry, odt_alltable)

            ' Clears the old month's bold and coloured looks. This runs after wp_ActiveHoliday and
            ' before the repaint, so only the new month's rows are painted bold.
            umvmMonth.CalendarLook.DaysOfYearLook.Reset()

            For Each row In odt_alltable.Rows

                lAppear.FontData.Bold = DefaultableBoolean.True
                ldtSelect = CDate(row("TmDate"))

                UltraCalendarLook1.DaysOfYearLook(ldtSelect).Appearance = lAppear

                If (IsDBNull(row("lvType_SyscID")) = False) Then
                    wl_LvType = CLng(row("lvType_SyscID"))
                Else
                    wl_LvType = 0
                End If

                ' Same colour rules as the tree handler. Green marks leave, with an orange day
                ' needing lvIncludeHoliday True. Type 7 adds "(h)" to the tag, and a rejected
                ' status then turns the day red.
                If (UltraCalendarLook1.GetDayLook(row("TmDate"), True).Appearance.ForeColor = Color.Orange And row("lvIncludeHoliday") = True And row("lvID") > 0) Then
                    UltraCalendarLook1.GetDayLook(row("TmDate"), True).Appearance.ForeColor = Color.Green
                    If wl_LvType = 7 Then
                        UltraCalendarLook1.GetDayLook(row("TmDate"), True).Tag = row("lvname") & "(h)"
                    Else
                        UltraCalendarLook1.GetDayLook(row("TmDate"), True).Tag = row("lvname")
                    End If
                ElseIf (UltraCalendarLook1.GetDayLook(row("TmDate"), True).Appearance.ForeColor <> Color.Orange And row("lvID") > 0) Then
                    UltraCalendarLook1.GetDayLook(row("TmDate"), True).Appearance.ForeColor = Color.Green
                    If wl_LvType = 7 Then
                        UltraCalendarLook1.GetDayLook(row("TmDate"), True).Tag = row("lvname") & "(h)"
                    Else
                        UltraCalendarLook1.GetDayLook(row("TmDate"), True).Tag = row("lvname")
                    End If

                End If
                If IsDBNull(row("stmID")) = False Then
                    If (row("tmStatus_SyscID") = modLogin.eSysChild.Rejected) Then
                        UltraCalendarLook1.GetDayLook(row("tmDate"), True).Appearance.ForeColor = Color.Red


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
    ''' Reloads the day-level panels for the newly active day. The month colouring and odt_alltable
    ''' are left as they are.
    ''' </summary>
    Private Sub umvmMonth_Click(ByVal sender As Object, ByVal e As EventArgs) Handles umvmMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim ls_Date As String
        Try
            ' Empties the day table before the day data for the new date is loaded.
            odt_DayTable.Clear()
            lblDate.Text = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "dd")
            lblMonth.Text = MonthName(umvmMonth.CalendarInfo.ActiveDay.Date.Month, True) & " " & umvmMonth.CalendarInfo.ActiveDay.Date.Year
            ls_Date = CStr(umvmMonth.CalendarInfo.ActiveDay.Date)
            ' Clears the previous day's appointments so entries for the new active day are not
            ' mixed with the old ones.
            udvDay.CalendarInfo.Appointments.Clear()
            Call wp_retriveheder()
            Call wp_Retrieve()
            wp_CountAtt()
            wp_GetExpenseStatus()
            wp_GetOTReason()
            Call wp_AddTableStyles()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Moves the month view back one month, then reloads the labels and the day-level panels from
    ''' the active day.
    ''' </summary>
    Private Sub btnPrev_Click(ByVal sender As Object, ByVal e As EventArgs) Handles btnPrev.Click
        Me.Cursor = Cursors.WaitCursor
        Dim ldtSelect As DateTime
        Try

            ' Asks the month view to step back one month. The labels below are read from the
            ' active day after this action.
            umvmMonth.PerformAction(Infragistics.Win.UltraWinSchedule.MonthViewMulti.MonthViewMultiAction.PreviousMonth)
            lblDate.Text = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "dd")
            lblMonth.Text = MonthName(umvmMonth.CalendarInfo.ActiveDay.Date.Month, True) & " " & umvmMonth.CalendarInfo.ActiveDay.Date.Year

            ldtSelect = umvmMonth.CalendarInfo.ActiveDay.Date
            ' The day table is cleared before the day-level calls below run for the active day.
            odt_DayTable.Clear()

            ldtSelect = umvmMonth.CalendarInfo.ActiveDay.Date

            udvDay.CalendarInfo.Appointments.Clear()
            Call wp_retriveheder()
            Call wp_Retrieve()
            wp_CountAtt()
            wp_GetExpenseStatus()
            wp_GetOTReason()
            Call wp_AddTableStyles()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

End Class
