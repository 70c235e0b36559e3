' Keeps an ad hoc timesheet form's month calendar and navigation tree in step with the database
' for one employee. When the month view scrolls, the old month's colours are reset, holiday dates
' are painted Orange, and the new month's timesheet rows then paint leave days Green and rejected
' days Red. Each day look's Tag holds the holiday or leave name. The day buttons and clicks on the
' month view move the active day, refresh the date labels and run one fixed chain of day-loading
' routines. The tree lists ad hoc projects and employees for the person in ObjectForm.gl_EmpID.
Imports TimeTracker.Resources
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Partial Public Class frmAdhocTimesheet
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    ''' <summary>
    ''' Repaints the calendar for the month being scrolled to, using the shared tables odt_alltable
    ''' and odt_Holiday as the record of which dates were coloured, so the next scroll can undo
    ''' them. Any exception is shown in a message box and the repaint stops where it failed.
    ''' </summary>
    Private Sub umvmMonth_BeforeMonthScroll(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinSchedule.BeforeMonthScrollEventArgs) Handles umvmMonth.BeforeMonthScroll
        Dim appearance1 As New Appearance
        Dim dtmdate As Date
        Dim ls_sql As String
        Dim dr As DataRow
        Try
            ' The rows still hold last month's dates, so these resets must run before the tables
            ' are cleared below. Only days still Green (leave), Red (rejected) or Orange (holiday)
            ' go back to Black with an empty tag.
            For Each dr In odt_alltable.Rows
                If UltraCalendarLook1.GetDayLook(dr.Item("TmDate"), True).Appearance.ForeColor = Color.Green _
                Or UltraCalendarLook1.GetDayLook(dr.Item("TmDate"), True).Appearance.ForeColor = Color.Red Then
                    UltraCalendarLook1.GetDayLook(dr.Item("TmDate"), True).Appearance.ForeColor = Color.Black
                    UltraCalendarLook1.GetDayLook(dr.Item("TmDate"), True).Tag = ""
                End If
            Next
            For Each dr In odt_Holiday.Rows
                If UltraCalendarLook1.GetDayLook(dr.Item("hllDate"), True).Appearance.ForeColor = Color.Orange Then
                    UltraCalendarLook1.GetDayLook(dr.Item("hllDate"), True).Appearance.ForeColor = Color.Black
                    UltraCalendarLook1.GetDayLook(dr.Item("hllDate"), True).Tag = ""
                End If
            Next
            odt_Holiday.Clear()
            odt_alltable.Clear()
            ' The new month's year, month number and day count go into form fields; both the
            ' holiday load and the timesheet query below read wi_Month and wl_Year from them.
            wl_Year = e.NewFirstMonth.Year.YearNumber
            wi_Month = e.NewFirstMonth.MonthNumber
            wl_Count = e.NewFirstMonth.DaysInMonth
            ' Holidays must be painted Orange before the timesheet rows are read, because the
            ' leave tests below decide Green or Orange by checking for that colour.
            wp_ActiveHoliday(wi_Month, wl_Year)

            ' The inner query takes the leave from the linked leave request when there is one and
            ' otherwise from the timesheet's own leave. Nulls become '0', so a row without leave
            ' has lvID 0 and fails the "> 0" tests below. Rows are limited to wl_EmpID and the
            ' chosen month and year, in date order.
            ls_sql = "SELECT tmdate," + ClsFieldParser.FieldIsNull("lvid", "'0'") + " as lvID, " & _
             ClsFieldParser.FieldIsNull("lvIncludeHoliday", "'0'") & _
             " as lvIncludeHoliday ,tmStatus_SyscID,stmID ,lvType_SyscID, " + ClsFieldParser.FieldIsNull("lvname", "'0'") + "as lvname FROM " & _
             "(SELECT Timesheet.tmdate," + ClsFieldParser.FieldIsNull("RequestLeave.lvID", "Leave.lvID") & _
             "as lvid , " + ClsFieldParser.FieldIsNull("l.lvIncludeHoliday", "leave.lvIncludeHoliday") & _
             "as lvIncludeHoliday ,Timesheet.tmStatus_SyscID,Timesheet.stmID ,Timesheet.lvType_SyscID," + _
                  ClsFieldParser.FieldIsNull("l.lvname", "leave.lvname") & _
             "as lvname FROM " & _
             "((Timesheet LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID) " & _
             " LEFT JOIN Leave as l On RequestLeave.lvID = l.lvID " & _
             " WHERE Month(TmDate)=" & wi_Month & " AND Timesheet.empID=" & _
             wl_EmpID & " AND Year(TmDate)=" & wl_Year & ")A ORDER By TmDate"
            clsDataStore.Access.FillStatement(ls_sql, odt_alltable)
            ' Day looks are reset before the rows are applied, so styling left from other dates
            ' does not carry into this month.
            umvmMonth.CalendarLook.DaysOfYearLook.Reset()
            ' Every date with a timesheet row gets the same bold Appearance object, whether or not
            ' it is leave or rejected.
            For Each dr In odt_alltable.Rows
                appearance1.FontData.Bold = DefaultableBoolean.True
                dtmdate = dr.Item("TmDate")
                'now split according to the statuses and lvids
                UltraCalendarLook1.DaysOfYearLook(dtmdate).Appearance = appearance1
                ' A null leave type becomes 0, so the "(h)" suffix below is added only when the
                ' column holds 7.
                If Not IsDBNull(dr.Item("lvType_SyscID")) Then
                    wl_LvType = dr.Item("lvType_SyscID")
                Else
                    wl_LvType = 0
                End If
                ' Example: a holiday date whose leave has lvIncludeHoliday True, lvID 3 and
                ' lvType_SyscID 7 turns Green with Tag lvname & "(h)". With lvIncludeHoliday False
                ' it stays Orange and keeps the holiday name. A non-holiday date with lvID > 0
                ' always turns Green.
                If UltraCalendarLook1.GetDayLook(dr.Item("TmDate"), True).Appearance.ForeColor = Color.Orange And _
                    dr.Item("lvIncludeHoliday") = True And dr.Item("lvID") > 0 Then
                    'if same date has both hol and lv then dispaly lv as color green
                    UltraCalendarLook1.GetDayLook(dr.Item("TmDate"), True).Appearance.ForeColor = Color.Green
                    If wl_LvType = 7 Then
                        UltraCalendarLook1.GetDayLook(dr.Item("TmDate"), True).Tag = dr.Item("lvname") & "(h)"
                    Else
                        UltraCalendarLook1.GetDayLook(dr.Item("TmDate"), True).Tag = dr.Item("lvname")
                    End If
                ElseIf UltraCalendarLook1.GetDayLook(dr.Item("TmDate"), True).Appearance.ForeColor <> Color.Orange And _
                    dr.Item("lvID") > 0 Then
                    UltraCalendarLook1.GetDayLook(dr.Item("TmDate"), True).Appearance.ForeColor = Color.Green
                    If wl_LvType = 7 Then
                        UltraCalendarLook1.GetDayLook(dr.Item("TmDate"), True).Tag = dr.Item("lvname") & "(h)"
                    Else
                        UltraCalendarLook1.GetDayLook(dr.Item("TmDate"), True).Tag = dr.Item("lvname")
                    End If
                End If
                ' Rejection is tested last, so Red overrides both Green and Orange, but only for
                ' rows with an stmID.
                If Not IsDBNull(dr.Item("stmID")) Then
                    If dr.Item("tmStatus_SyscID") = modLogin.eSysChild.Rejected Then
                        UltraCalendarLook1.GetDayLook(dr.Item("tmDate"), True).Appearance.ForeColor = Color.Red

                    End If
                End If

            Next
            ' With no timesheet rows for the month, day looks are reset again so no styling
            ' remains from earlier months.
            If odt_alltable.Rows.Count = 0 Then
                umvmMonth.CalendarLook.DaysOfYearLook.Reset() 'Resetting Data if the month have no values.
            End If

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Builds the tree under one root for the employee in ObjectForm.gl_EmpID, with two bold title
    ''' nodes. Tags tell node kinds apart: "Ahc"+empID for the root, "ProjectTitle" and
    ''' "AdhocEmployee" for the titles, "P"+pmID for projects, and the bare empID for employee
    ''' nodes.
    ''' </summary>
    Private Sub wp_CreateTreeView()
        Dim dr, dr1 As DataRow
        Dim ls_sql As String
        Dim odt_empproject As DataTable
        Dim odt_emproj As DataTable
        Dim odt_Adhocemp As DataTable
        Dim str() As DataRow
        Dim odt_EMP As DataTable
        Dim tvn_TreeNode As TreeNode

        Try
            Dim tvn_AdhocEmployeeTitleNode As TreeNode
            Dim tvn_ProjectNode As TreeNode
            Dim tvn_AdhocProjectNode As TreeNode
            Dim tvn_EmployeeNode As TreeNode
            Dim tvn_AdhocEmployeeNode As TreeNode

            ' BeginUpdate holds off redrawing while nodes are added; the Finally block calls
            ' EndUpdate even when a query fails.
            tvAdhocTimesheet.BeginUpdate()

            ls_sql = "SELECT empName,empID FROM Employee WHERE empID =" & ObjectForm.gl_EmpID
            odt_EMP = clsDataStore.Access.FillStatement(ls_sql)
            ' Rows(0) raises an error if the employee row is missing; the Catch then shows the
            ' message and the tree stays without nodes.
            tvn_TreeNode = tvAdhocTimesheet.Nodes.Add(odt_EMP.Rows(0).Item("empName"))
            tvn_TreeNode.Tag = "Ahc" & odt_EMP.Rows(0).Item("empID")
            tvn_TreeNode.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            'Project                

            ''=================================================================
            'Adhoc Project For The Selected Emp 
            ls_sql = "SELECT AdhocProjectEmployee.pmID,Project.PMName " & _
                 " FROM AdhocProjectEmployee " & _
                 " LEFT JOIN Project ON AdhocProjectEmployee.pmID = Project.pmID " & _
                  " WHERE AdhocProjectEmployee.empID = " & ObjectForm.gl_EmpID
            ' Projects the employee is linked to through AdhocProjectEmployee.
            odt_empproject = clsDataStore.Access.FillStatement(ls_sql)

            'Project of Ad-Hoc for the selected person
            ls_sql = "SELECT EP.pmId, E.empName,E.empID,E.empIsActive FROM ((EmployeeProject EP INNER JOIN Employee E ON EP.empID = E.empID) " & _
                   "INNER JOIN (SELECT PMID FROM AdhocProjectEmployee WHERE EMPID=" & ObjectForm.gl_EmpID & ")AP ON AP.PMID=EP.PMID) " & _
                   "WHERE E.empisactive=" & ClsValueParser.BooleanValue(True) & " ORDER BY E.empName"

            ' Holds active members of all those projects at once, sorted by name, so each project
            ' node can pick its members with Select instead of running another query.
            odt_emproj = clsDataStore.Access.FillStatement(ls_sql)

            ''==========================================================================
            'Ad-Hoc Node Of the TreeView
            tvn_ProjectNode = tvn_TreeNode.Nodes.Add("Adhoc Project")
            tvn_ProjectNode.Tag = "ProjectTitle"
            tvn_ProjectNode.NodeFont = New Font("Verdana", 10, FontStyle.Bold)
            '=================================================
            For Each dr In odt_empproject.Rows
                ' A null project name from the LEFT JOIN would fail here and end the build through
                ' the Catch.
                tvn_AdhocProjectNode = tvn_ProjectNode.Nodes.Add(dr.Item("PMName"))
                tvn_AdhocProjectNode.Text = dr.Item("PMName")
                tvn_AdhocProjectNode.Tag = "P" & dr.Item("pmID")

                ' Select keeps the name order of the query, so members appear alphabetically under
                ' each project.
                str = odt_emproj.Select("pmId =" & dr.Item("pmID"))
                For Each dr1 In str
                    'Employee
                    tvn_EmployeeNode = tvn_AdhocProjectNode.Nodes.Add(dr1.Item("empID"))
                    ' The node is created with the empID as text and then renamed, so it shows the
                    ' name while the Tag keeps the ID.
                    tvn_EmployeeNode.Text = dr1.Item("empName")
                    tvn_EmployeeNode.Tag = dr1.Item("empID")
                Next
            Next
            ''======================================================================================
            ''Adhoc Employee For The SElcted Person (Manager)
            tvn_AdhocEmployeeTitleNode = tvn_TreeNode.Nodes.Add("Adhoc Employee")
            tvn_AdhocEmployeeTitleNode.Tag = "AdhocEmployee"
            tvn_AdhocEmployeeTitleNode.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            ' The WHERE test on an AdhocEmployee column drops employees with no AdhocEmployee row,
            ' so only active staff whose ateReportingMngr_EmpID is this person are listed.
            ls_sql = "SELECT Employee.empName, AdhocEmployee.empID " & _
                 " FROM Employee " & _
                 " LEFT JOIN AdhocEmployee ON Employee.empID = AdhocEmployee.empID " & _
                 " WHERE AdhocEmployee.ateReportingMngr_EmpID = " & ObjectForm.gl_EmpID & _
                 " and empIsActive=" & ClsValueParser.BooleanValue(True) & _
                 " ORDER BY Employee.empName"

            odt_Adhocemp = clsDataStore.Access.FillStatement(ls_sql)
            For Each dr1 In odt_Adhocemp.Rows
                tvn_AdhocEmployeeNode = tvn_AdhocEmployeeTitleNode.Nodes.Add(dr1.Item("empID"))
                tvn_AdhocEmployeeNode.Text = dr1.Item("empName")
                tvn_AdhocEmployeeNode.Tag = dr1.Item("empID")
            Next
            ''===================================================================
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ' Also runs after an exception, so the tree always resumes drawing.
            tvAdhocTimesheet.EndUpdate()
            dr = Nothing
            dr1 = Nothing
            ls_sql = Nothing
            odt_empproject = Nothing
            odt_emproj = Nothing
            odt_Adhocemp = Nothing
            tvn_TreeNode = Nothing
        End Try
    End Sub
    ''' <summary>
    ''' Runs a numbered month-view action to move the active day, then reloads everything shown for
    ''' that day.
    ''' </summary>
    Private Sub btnPrev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrev.Click

        Cursor = Cursors.WaitCursor
        Dim dt As DateTime
        Try

            ' The action runs first, so the labels and the loads below read the day it selects.
            umvmMonth.PerformAction(CType(12, Infragistics.Win.UltraWinSchedule.MonthViewMulti.MonthViewMultiAction))
            dt = Me.umvmMonth.CalendarInfo.ActiveDay.Date
            ' The day table and the day view's appointments are emptied before the load chain, so
            ' data from the previous day is not left in them.
            odt_DayTable.Clear()
            lblDate.Text = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "dd")
            lblMonth.Text = MonthName(umvmMonth.CalendarInfo.ActiveDay.Date.Month, True) & " " & umvmMonth.CalendarInfo.ActiveDay.Date.Year
            dt = Me.umvmMonth.CalendarInfo.ActiveDay.Date
            udvDay.CalendarInfo.Appointments.Clear()
            ' The same six routines run in the same order in btnNext_Click and umvmMonth_Click;
            ' keep the three in step when changing it.
            wp_retriveheder()

            wp_Retrieve()
            wp_CountAtt()

            wp_GetExpenseStatus()
            wp_GetOTReason()
            wp_AddTableStyles()
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        ' Set outside the Try; because the Catch does not rethrow, the arrow cursor comes back
        ' even after an error.
        Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Loads the month's holidays for the holiday list linked to wl_EmpID into odt_Holiday, paints
    ''' each date Orange and puts the holiday name in its Tag. BeforeMonthScroll relies on this
    ''' colour to choose between Green and Orange.
    ''' </summary>
    Private Sub wp_ActiveHoliday(ByVal Mnth As Integer, ByVal year As Int64)

        Dim ls_sql As String
        Dim dr As DataRow

        Try
            ls_sql = "SELECT hllDate,hllName FROM (HolidayList " & _
                     " LEFT JOIN Holiday ON Holiday.hlID = HolidayList.hlID)" & _
                     " LEFT JOIN Employee ON Holiday.hlID = Employee.hlID " & _
                     " WHERE MONTH(hllDate) = " & Mnth & " AND Year(hllDate)=" & year & " AND empID = " & wl_EmpID

            clsDataStore.Access.FillStatement(ls_sql, odt_Holiday)
            ' Dates are painted only after the fill, so the whole month's holidays are in
            ' odt_Holiday for BeforeMonthScroll to reset later.
            For Each dr In odt_Holiday.Rows

                UltraCalendarLook1.GetDayLook(dr.Item("HllDate"), True).Appearance.ForeColor = Color.Orange
                UltraCalendarLook1.GetDayLook(dr.Item("HllDate"), True).Tag = dr.Item("hllName")
            Next

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Reloads holidays for the month and year held in wi_Month and wl_Year.
    ''' </summary>
    Private Sub wp_ActiveHoliday()

        Dim li_month As Integer
        Dim year As Int64
        Try
            year = Today.Year
            li_month = Today.Month
            wp_ActiveHoliday(wi_Month, wl_Year)
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Moves the active day with another numbered month-view action and then runs the same relabel
    ''' and reload sequence as btnPrev_Click.
    ''' </summary>
    Private Sub btnNext_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNext.Click
        Cursor = Cursors.WaitCursor
        Dim dt As DateTime
        Try

            umvmMonth.PerformAction(CType(13, Infragistics.Win.UltraWinSchedule.MonthViewMulti.MonthViewMultiAction))
            lblDate.Text = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "dd")
            lblMonth.Text = MonthName(umvmMonth.CalendarInfo.ActiveDay.Date.Month, True) & " " & umvmMonth.CalendarInfo.ActiveDay.Date.Year
            dt = Me.umvmMonth.CalendarInfo.ActiveDay.Date
            odt_DayTable.Clear()
            dt = Me.umvmMonth.CalendarInfo.ActiveDay.Date

            udvDay.CalendarInfo.Appointments.Clear()
            wp_retriveheder()
            wp_Retrieve()
            wp_CountAtt()
            wp_GetExpenseStatus()
            wp_GetOTReason()
            wp_AddTableStyles()

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' A click on the month view reloads the day panels for the day that is active after the click,
    ''' without running any navigation action.
    ''' </summary>
    Private Sub umvmMonth_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles umvmMonth.Click
        Cursor = Cursors.WaitCursor
        Dim ls_date As String
        Try
            odt_DayTable.Clear()
            lblDate.Text = Format(umvmMonth.CalendarInfo.ActiveDay.Date, "dd")
            lblMonth.Text = MonthName(umvmMonth.CalendarInfo.ActiveDay.Date.Month, True) & " " & umvmMonth.CalendarInfo.ActiveDay.Date.Year
            ls_date = umvmMonth.CalendarInfo.ActiveDay.Date
            udvDay.CalendarInfo.Appointments.Clear()
            wp_retriveheder()
            wp_Retrieve()
            wp_CountAtt()
            wp_GetExpenseStatus()
            wp_GetOTReason()

            wp_AddTableStyles()
        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try


        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Checking the box always reloads the grid and its styles. Unchecking reloads only when
    ''' wb_Load is True.
    ''' </summary>
    Private Sub chkShowProject_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkShowProject.CheckedChanged
        Try
            If chkShowProject.Checked = True Then
                wp_Retrieve()
                wp_AddTableStyles()
            ElseIf chkShowProject.Checked = False And wb_Load = True Then
                wp_Retrieve()
                wp_AddTableStyles()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Only the month-view action runs here. The day panels and labels are not refreshed by this
    ''' handler.
    ''' </summary>
    Private Sub btnPreMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreMonth.Click
        Cursor = Cursors.WaitCursor
        Try
            umvmMonth.PerformAction(CType(16, Infragistics.Win.UltraWinSchedule.MonthViewMulti.MonthViewMultiAction))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Like btnPreMonth_Click, with a different action number. Nothing is reloaded here beyond what
    ''' the month view itself raises.
    ''' </summary>
    Private Sub btnNxtMnth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNxtMnth.Click
        Cursor = Cursors.WaitCursor
        Try
            umvmMonth.PerformAction(CType(17, Infragistics.Win.UltraWinSchedule.MonthViewMulti.MonthViewMultiAction))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

End Class
