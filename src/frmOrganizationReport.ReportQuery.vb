Partial Public Class frmOrganizationReport
    Inherits System.Windows.Forms.Form
    Implements IMaster

    ''' <summary>
    ''' Builds and runs the query for the report chosen in tvOrgReports, applying whichever
    ''' employee, project, task and date controls that report supports, and binds the result to
    ''' grdReports. A value of 0 in a combo means no filter. Any exception is shown in a message box
    ''' and ends the method.
    ''' </summary>
    Private Sub wp_Query()
        'Query for Viewing Reports
        Try
            ' New tables are created on each call, so no report ever shows rows left from an
            ' earlier run. grdReportDataTable is used only by Leave Details, whose rows are
            ' changed after filling and before binding.
            Dim grdReportDataTable As New DataTable
            ' odt_Timesheet receives the rows of several timesheet, project and designation
            ' reports. Only one Case runs per call, so it never holds two reports' rows at once.
            Dim odt_Timesheet As New DataTable
            ' odt_Expense is filled only by Project Estimated Vs Actual, whose rows mix timesheet
            ' and expense totals.
            Dim odt_Expense As New DataTable
            ' rowTempLeave walks the Leave Summary rows while Leave Taken and Outstanding are
            ' computed for each.
            Dim rowTempLeave As DataRow
            ' dr walks the Leave Details rows in the pass that rewrites half-day counts.
            Dim dr As DataRow
            ' A single builder serves the whole call. Each filtering case sets BaseQuery, calls
            ' Add once per active control, reads GetQuery, and only then appends GROUP BY or ORDER
            ' BY text. Leave Details sets BaseQuery a second time for its UNION part.
            Dim cndBuilder As New ClsConditionBuilder
            ' omlvLeave holds the Leave Summary rows; its Leave Taken and Outstanding columns are
            ' overwritten in place before binding.
            Dim omlvLeave As New DataTable
            ' lveBalance accumulates the days taken for one Leave Summary row; nmLeaveCount holds
            ' the half-day count, then half of it.
            Dim lveBalance, nmLeaveCount As Double
            ' wsSelectClause holds the node Tag, strQuery holds the count queries of Leave
            ' Summary, and strLeaveQuery is built just below.
            Dim strLeaveQuery, wsSelectClause, strQuery As String
            ' lngEmployee is used only to fill strLeaveQuery when one employee is picked.
            Dim lngEmployee As Long
            ' sum is a row index over odt_Employee, not a total.
            Dim sum As Integer
            ' str holds the UNION ALL half of the Leave Details query while it is being built.
            Dim str As String

            ' Clearing first means a report that fails, or matches no case, leaves the grid empty
            ' instead of showing the previous result.
            grdReports.DataSource = Nothing
            ' The node's Tag selects the report in the Select Case below. A Tag matching no case
            ' leaves the grid empty and lblText unchanged.
            wsSelectClause = tvOrgReports.SelectedNode.Tag()

            '******************MAIN EMPLOYEE******************


            lngEmployee = cboEmployee.SelectedValue
            ' strLeaveQuery holds the comma-separated employee IDs used in IN (...) clauses. With
            ' "all" (value 0) it takes column 1 of every odt_Employee row, e.g. rows with IDs 4, 7
            ' and 9 give "4,7,9"; otherwise it holds the one selected ID. Several reports filter
            ' on this list rather than on the combo, so they show only employees in odt_Employee
            ' even when none is picked.
            strLeaveQuery = ""

            ' The combo is read again here rather than lngEmployee; both hold the same selection.
            ' If odt_Employee has no rows the loop does not run and strLeaveQuery stays empty, so
            ' the IN (...) clauses that use it get no IDs.
            If cboEmployee.SelectedValue = 0 Then
                ' The loop walks rows by index so the last row can be told apart and left without
                ' a trailing comma.
                For sum = 0 To odt_Employee.Rows.Count - 1
                    ' Column 1, the second column of odt_Employee, supplies the ID; ToString turns
                    ' it into the text placed in the list.
                    strLeaveQuery = strLeaveQuery + odt_Employee.Rows(sum)(1).ToString

                    ' A comma follows every ID except the last.
                    strLeaveQuery = IIf(sum < odt_Employee.Rows.Count - 1, strLeaveQuery + ",", strLeaveQuery + String.Empty)
                Next
            Else
                ' Assigning the Long to a String stores its decimal text, e.g. 12 becomes "12",
                ' which is a one-ID list for the IN clauses.
                strLeaveQuery = lngEmployee
            End If

            '***************MAIN EMPLOYEE**************************

            Select Case wsSelectClause
                ' Time In-Out gives one row per employee per day, limited by strLeaveQuery.
                ' Example: entries from 09:00 to 12:00 and from 13:00 to 17:30 give Time In 09:00,
                ' Time Out 17:30 and 7.5 hours, so the break between them is not counted.
                Case eWorkSpaceQuery.System.WS_TimeIn_TimeOut

                    ' lblText is set before the query is built or run, so the caption changes even
                    ' when the query fails and the grid stays empty.
                    lblText.Text = "Time In-Out"

                    ' The inner query collapses a day's detail rows per employee into one row. The
                    ' earliest from-time becomes Time In and the latest to-time becomes Time Out,
                    ' with hours summed, counting only tasks with tsIncludeInWrkHrs set. The outer
                    ' SELECT over derived table A lets the date conditions below refer to tmDate
                    ' as a plain column. The project and task combos are not applied here.
                    ws_Query = "SELECT DISTINCT tmDate AS [Date],Employee, " & ClsFieldParser.FormatTimeField("FT", _
                                    ClsFieldParser.TimeFormat.hhmm, ":") _
                                    & " AS [Time In]," & ClsFieldParser.FormatTimeField("TT", _
                                    ClsFieldParser.TimeFormat.hhmm, ":") _
                                    & " AS [Time Out],[No of Hours Worked]" _
                                    & " FROM " _
                                    & "(" _
                                    & " SELECT Timesheet.tmDate,Employee.empname as Employee,Timesheet.empID," _
                                    & " MIN(tmdFromTime) AS FT, MAX(tmdToTime) AS TT," _
                                    & " SUM(tmdNoOfHours) AS [No of Hours Worked] " _
                                    & " FROM ((TimesheetDetail " _
                                    & " LEFT JOIN Timesheet ON TimesheetDetail.tmID = Timesheet.tmID)" _
                                    & " LEFT JOIN Employee ON Timesheet.empID = Employee.empID) " _
                                    & " LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID " _
                                    & " GROUP BY tmDate,Timesheet.empID,Employee.empName,tmNotes," _
                                    & " Task.tsIncludeInWrkHrs " _
                                    & " HAVING Timesheet.empID IN " _
                                    & "(" & strLeaveQuery _
                                    & ") AND Task.tsIncludeInWrkHrs = " & ClsValueParser.BooleanValue(True) & ")" _
                                    & " A "

                    ' Conditions added after this act on the outer SELECT over A, which runs after
                    ' grouping. A date bound therefore keeps or drops a whole day's row and never
                    ' changes part of its sums.
                    cndBuilder.BaseQuery = ws_Query

                    ' At most one of these three date blocks applies; both bounds are inclusive,
                    ' and with neither box checked no date condition is added. The same pattern
                    ' repeats in the reports below.
                    If dtpFromDate.Checked And Not dtpToDate.Checked Then
                        ' With From set to some day and To unchecked, that day and every later one
                        ' are kept.
                        cndBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If

                    ' Both boxes checked give a closed range. A From date later than the To date
                    ' simply matches no rows, and no error is raised here.
                    If dtpFromDate.Checked And dtpToDate.Checked Then
                        cndBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        cndBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    ' With only the To box checked, everything up to that day is kept, however far
                    ' back it goes.
                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        cndBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    ' GetQuery is read once, after every Add call. A condition added after this
                    ' line would not reach ws_Query.
                    ws_Query = cndBuilder.GetQuery()

                    ' The two-argument FillStatement is used for its effect on odt_Timesheet,
                    ' which is bound next. Its return value is not read here.
                    clsDataStore.Access.FillStatement(ws_Query, odt_Timesheet)
                    grdReports.DataSource = odt_Timesheet
                    ' wp_HideGridColumn runs after DataSource is set, so it acts on the grid as
                    ' bound for this report.
                    wp_HideGridColumn()

                ' Timesheet Details gives one row per detail entry, with names in place of IDs and
                ' times shown as hh:mm.
                Case eWorkSpaceQuery.System.WS_TimesheetDetails

                    lblText.Text = "Timesheet Details"

                    ' LEFT JOINs keep detail rows whose project, work, task or subtask is missing,
                    ' shown with blank names.
                    ws_Query = "SELECT Timesheet.tmDate AS [Date],Emp1.empName AS [Employee]," _
                                 & "  Project.PMName AS [Project], Work.WMName AS [Work], Task.tsName AS [Task],Subtask.stsName AS [Sub Task]," _
                                 & ClsFieldParser.FormatTimeField("TimeSheetDetail.TmdFromTime", ClsFieldParser.TimeFormat.hhmm, ":") _
                                 & " AS [From Time]," & ClsFieldParser.FormatTimeField("TimeSheetDetail.TmdToTime", ClsFieldParser.TimeFormat.hhmm, ":") _
                                 & " AS [To Time], " _
                                 & " tmdNoOfHours AS [No of Hrs Worked], TimesheetDetail.tmdtNotes as Notes " _
                                 & " FROM ((((((TimesheetDetail LEFT JOIN Timesheet ON TimesheetDetail.tmID=Timesheet.tmID)" _
                                 & " LEFT JOIN Project ON TimesheetDetail.pmID = Project.PMID)" _
                                 & " LEFT JOIN [Work] ON TimesheetDetail.WMID = Work.WMID)" _
                                 & " LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID)" _
                                 & " LEFT JOIN Subtask ON TimesheetDetail.stsID = Subtask.stsID)" _
                                 & " LEFT JOIN Employee AS Emp1 ON Timesheet.empID = Emp1.empID) "


                    ' This report filters on the combo values, not on strLeaveQuery. With all
                    ' employees chosen it shows every employee's entries, not only those listed in
                    ' odt_Employee.
                    cndBuilder.BaseQuery = ws_Query

                    ' 0 in a combo means all, so no condition is added.
                    If cboEmployee.SelectedValue <> 0 Then
                        ' The selected ID goes to the builder as a numeric value; for example,
                        ' employee 12 keeps only rows whose Timesheet.empID is 12.
                        cndBuilder.Add("Timesheet.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                    End If

                    ' The project filter tests the detail row, so from a day spread over several
                    ' projects only the matching entries remain.
                    If cboProject.SelectedValue <> 0 Then
                        cndBuilder.Add("TimesheetDetail.pmID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)
                    End If

                    ' The task filter, like the project one, tests TimesheetDetail, so it keeps
                    ' individual entries rather than whole days.
                    If cboTask.SelectedValue <> 0 Then
                        cndBuilder.Add("TimesheetDetail.tsID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboTask.SelectedValue, Nothing, True)
                    End If

                    ' Dates here test the timesheet header date, so all entries of a day in range
                    ' are kept together.
                    If dtpFromDate.Checked And Not dtpToDate.Checked Then
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked And dtpToDate.Checked Then
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    ' ws_Query now holds the filtered query; only the sort order is added to it.
                    ws_Query = cndBuilder.GetQuery()

                    ' ORDER BY and GROUP BY text is added after GetQuery, so it follows the
                    ' conditions the builder produced.
                    ws_Query = ws_Query & " ORDER BY Emp1.empName,Timesheet.tmDate "

                    ' odt_Timesheet was created empty at the start of this call, so after the fill
                    ' it holds this report's rows only.
                    clsDataStore.Access.FillStatement(ws_Query, odt_Timesheet)
                    grdReports.DataSource = odt_Timesheet

                    wp_HideGridColumn()

                ' Project Summary totals hours and cost per employee, date and project. Rows are
                ' not sorted, because no ORDER BY is added.
                Case eWorkSpaceQuery.System.WS_Tim_ProjectSummary

                    lblText.Text = "Timesheet - Project Summary"

                    ' Cost is summed hours times the employee's hourly cost, e.g. 6.5 hours at 20
                    ' give 130.
                    ws_Query = "SELECT Timesheet.tmDate AS [Date], Employee.empName AS [Employee Name], " _
                             & "Project.PMName AS [Project], SUM(TimeSheetDetail.tmdNoOfHours) AS [No of Hours Worked], " _
                             & "(SUM(TimeSheetDetail.tmdNoOfHours)* Employee.empCostPerHr) AS Cost " _
                             & " FROM (((TimesheetDetail " _
                             & " LEFT JOIN TimeSheet ON Timesheet.tmID = TimeSheetDetail.tmID) " _
                             & " LEFT JOIN Employee ON Timesheet.empID = Employee.empId) " _
                             & " LEFT JOIN Project ON TimeSheetDetail.PMID = Project.PMID)" _
                             & " LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID "
                    ' Task is joined only so that the edition-dependent GROUP BY below can refer
                    ' to Task.tsIncludeInWrkHrs. No condition for the task combo is added.
                    cndBuilder.BaseQuery = ws_Query

                    ' With all employees chosen no employee condition is added, so every
                    ' employee's hours appear, even those of employees outside odt_Employee.
                    If cboEmployee.SelectedValue <> 0 Then
                        cndBuilder.Add("Timesheet.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                    End If

                    ' The project filter tests the detail row's project, which is the project
                    ' whose name heads each grouped row.
                    If cboProject.SelectedValue <> 0 Then
                        cndBuilder.Add("TimesheetDetail.pmID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)
                    End If

                    ' Dates here test the timesheet header date, so a day's hours enter the totals
                    ' only if that day is in range.
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    ws_Query = cndBuilder.GetQuery()

                    ' Standard, Lite and FreeTrail editions group without Task.tsIncludeInWrkHrs.
                    ' Other editions also group on it, so one project on one date can give two
                    ' rows, one per flag value.
                    Select Case lg_Edition
                        ' lg_Edition is read while the query is built, so the grouping follows the
                        ' edition value held at that moment.
                        Case eEdition.Standard, eEdition.Lite, eEdition.FreeTrail
                            ' empCostperHr is grouped because Cost multiplies it outside the SUM.
                            ' One employee row carries one rate, so this does not split rows; for
                            ' example, 8 hours at 15 give a Cost of 120.
                            ws_Query = ws_Query & " GROUP BY  Employee.empName,Timesheet.tmDate, Project.PMName,Employee.empCostperHr "
                        Case Else
                            ' The flag is grouped but not selected, so the two rows a project can
                            ' produce on one date look alike apart from their hours and cost.
                            ws_Query = ws_Query & " GROUP BY  Employee.empName,Timesheet.tmDate, Project.PMName,Employee.empCostperHr,Task.tsIncludeInWrkHrs "
                    End Select


                    ' This case binds the table returned by FillStatement directly and does not
                    ' call wp_HideGridColumn.
                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)

                ' Task Summary totals hours and cost per employee, date and task name. The project
                ' combo is not applied.
                Case eWorkSpaceQuery.System.WS_Tim_TaskSummary


                    lblText.Text = "Timesheet - Task Summary"

                    ' Unlike the project summary, these are INNER JOINs, so detail rows with no
                    ' matching timesheet, employee or task are left out.
                    ws_Query = "SELECT Timesheet.tmDate AS [Date], Employee.empName AS [Employee Name], " _
                             & "Task.tsName AS [Task], " _
                             & " SUM(TimeSheetDetail.tmdNoOfHours) AS [No of Hours Worked], " _
                             & "(SUM(TimeSheetDetail.tmdNoOfHours)* Employee.empCostPerHr) AS Cost" _
                             & " FROM ((Timesheet " _
                             & " INNER JOIN TimeSheetDetail ON Timesheet.tmID = TimeSheetDetail.tmID) " _
                             & " INNER JOIN Employee ON Timesheet.empID = Employee.empId) " _
                             & " INNER JOIN Task ON TimeSheetDetail.tsID = Task.tsID"

                    cndBuilder.BaseQuery = ws_Query

                    ' With no employee picked, every employee with a matching task appears, not
                    ' only those in odt_Employee.
                    If cboEmployee.SelectedValue <> 0 Then
                        cndBuilder.Add("Timesheet.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                    End If

                    ' The task filter uses the detail row's task ID, the same column the INNER
                    ' JOIN to Task matches on.
                    If cboTask.SelectedValue <> 0 Then
                        cndBuilder.Add("TimesheetDetail.tsID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboTask.SelectedValue, Nothing, True)
                    End If

                    ' These date blocks also test Timesheet.tmDate, so whole days enter or leave
                    ' the totals.
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    ws_Query = cndBuilder.GetQuery()


                    ' The conditions form the WHERE ahead of this GROUP BY, so they remove detail
                    ' rows before the hours are summed. Task is grouped by name, so two tasks
                    ' sharing a name on one date add up into one row; for example, 3 hours at 25
                    ' give a Cost of 75.
                    ws_Query = ws_Query & " GROUP BY  Employee.empName,Timesheet.tmDate,  Task.tsName,Employee.empCostPerHr "

                    ' The result is bound straight from FillStatement, and wp_HideGridColumn is
                    ' not called for this report.
                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)


                ' Forgot Timesheet lists every request with its status name from sysChild. A
                ' request whose status or employee has no match still shows, with that column
                ' empty.
                Case eWorkSpaceQuery.System.WS_Tim_ForgotTimesheet

                    lblText.Text = "Timesheet - Forgot Timesheet"


                    ' Lists every forgotten-timesheet request; no filter controls apply.
                    ws_Query = "SELECT ftrDate AS [Request Date],ftrTimesheetDate AS [Date], Employee.empName AS [Employee Name]," _
                             & "ftrReason AS [Reason],syscName AS [Status],ftrModifiedDate AS[Modified On] " _
                             & " FROM (ForgotTimesheetRequest  " _
                             & " LEFT JOIN sysChild ON ForgotTimesheetRequest.ftrStatus_syscID = sysChild.syscID) " _
                             & "LEFT JOIN Employee ON Employee.empID = ForgotTimesheetRequest.empID "

                    ' No ORDER BY is added, so rows come back in whatever order the database
                    ' gives.
                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)


                ' Last Submitted Timesheet shows, for each employee, the latest end date of any
                ' submitted timesheet and how long ago that was.
                Case eWorkSpaceQuery.System.WS_Tim_LastSubTimesheet

                    lblText.Text = "Timesheet - Last Submitted Timesheet"


                    ' strCurrDate is declared inside this Case and is used only to build the
                    ' pending-days expression.
                    Dim strCurrDate As String

                    ' The current date comes from gdt_SQLDate rather than the local clock, and
                    ' goes into the query as a quoted yyyy-MM-dd literal.
                    strCurrDate = Format(ObjectForm.gdt_SQLDate, "yyyy-MM-dd")

                    ' There is one row per employee with any submitted timesheet; employees with
                    ' none do not appear. Pending days are the day difference between the latest
                    ' stmToDate and that date.
                    ws_Query = "SELECT Emp1.empName AS [Employee],emp2.empName AS [Reporting Manager],MAX(stmToDate) AS [Last Submitted]," _
                               & ClsFieldParser.datediffformat(ClsFieldParser.DateInterval.day, "MAX(stmToDate)", "'" & strCurrDate & "'") _
                               & " AS [Pending for (no of days)] " _
                               & " FROM (SubmitTimesheet " _
                               & " LEFT JOIN Employee AS Emp1 ON Emp1.empID = SubmitTimesheet.empID) " _
                               & "LEFT JOIN Employee AS Emp2 ON Emp1.empReportingMngr_empID = emp2.empID " _
                               & " GROUP BY emp1.empName,emp2.empName"

                    ' An employee whose latest submission ends on the current date shows 0 pending
                    ' days. Rows are grouped by names only, so two employees with the same name
                    ' and manager merge into one row.
                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)


                ' Timesheet Summary shows each employee's daily totals and overtime as stored on
                ' the timesheet header, one row per timesheet.
                Case eWorkSpaceQuery.System.WS_Tim_TimesheetSummary

                    lblText.Text = "Timesheet Summary"

                    ' This report reads the daily totals in Timesheet, so only the employee list
                    ' and dates apply; the project and task combos are ignored.
                    ws_Query = "SELECT tmDate AS [Date],Emp1.empName AS [Employee], tmNoOfHours AS [Total Hours Worked]," _
                             & "tmOTHours AS [OT Hours], tmNotes AS [Notes]" _
                             & " FROM (Timesheet" _
                             & " LEFT JOIN Employee AS Emp1 ON Timesheet.empID = Emp1.empID)" _
                             & " WHERE Timesheet.empID IN (" & strLeaveQuery & ")"

                    ' The base query already ends in a WHERE on the employee list, and the builder
                    ' adds the date conditions to it.
                    cndBuilder.BaseQuery = ws_Query

                    ' Dates test tmDate on the header row, which is the same date shown in the
                    ' Date column.
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        cndBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        cndBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        cndBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        cndBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    ws_Query = cndBuilder.GetQuery()

                    ' Sorting by name, then date, keeps each employee's days together in date
                    ' order.
                    ws_Query = ws_Query & " ORDER BY Emp1.empName, tmDate"

                    ' Here odt_Timesheet is replaced by the table FillStatement returns, instead
                    ' of being filled in place as the other timesheet reports do. The empty table
                    ' created at the start is no longer referenced.
                    odt_Timesheet = clsDataStore.Access.FillStatement(ws_Query)
                    grdReports.DataSource = odt_Timesheet
                    wp_HideGridColumn()

                ' Employee Costing gives one row per employee per day, with regular, overtime and
                ' total cost, counting only tasks that count as work hours.
                Case eWorkSpaceQuery.System.WS_EmployeeCosting

                    ' For costing, the employee filter is written into the inner HAVING as " and
                    ' Timesheet.empID = n", not added through cndBuilder. CLng makes the selected
                    ' value a number before it goes into the text.
                    Dim strEmpQuery As String = ""

                    lblText.Text = "Employee Costing"

                    ' With all employees chosen no restriction is written. Costing then covers
                    ' every employee in the data, not only those in odt_Employee, because
                    ' strLeaveQuery is not used here.
                    If cboEmployee.SelectedValue <> 0 Then
                        strEmpQuery = " and Timesheet.empID = " & CLng(cboEmployee.SelectedValue)
                    End If

                    ' OT hours come from the timesheet row, which is why tmOtHours and both rates
                    ' are in the GROUP BY. Example: 8 hours at 10 plus 2 OT hours at 15 give Cost
                    ' 80, OT Cost 30 and Total Cost 110.
                    ws_Query = "SELECT DISTINCT tmDate AS [Date],empName AS [Employee]," _
                                & ClsFieldParser.FormatTimeField("FT", _
                                ClsFieldParser.TimeFormat.hhmm, ":") _
                                & " AS [Time In]," & ClsFieldParser.FormatTimeField("TT", _
                                ClsFieldParser.TimeFormat.hhmm, ":") _
                                & " AS [Time Out],[Total Hours],[OT Hours],[Cost],[OT Cost],[Total Cost]" _
                                & " FROM " _
                                & "(" _
                                & " SELECT Timesheet.tmDate,Timesheet.empID,Employee.empName,MIN(tmdFromTime) AS FT," _
                                & " MAX(tmdToTime) AS TT, SUM(tmdNoOfHours) AS [Total Hours],tmOtHours AS [OT Hours]," _
                                & " SUM(tmdNoOfHours) * empCostPerHr AS [Cost],tmOtHours * empOTCostPerHr AS [OT Cost]," _
                                & " (SUM(tmdNoOfHours) * empCostPerHr + tmOtHours * empOTCostPerHr) AS [Total Cost]" _
                                & " FROM ((TimesheetDetail " _
                                & " LEFT JOIN Timesheet ON TimesheetDetail.tmID = Timesheet.tmID)" _
                                & " LEFT JOIN Employee ON Timesheet.empID = Employee.empID)" _
                                & " LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID " _
                                & " GROUP BY tmDate,Timesheet.empID,Employee.empName," _
                                & " tmOtHours,empCostPerHr,empOtCostPerHr," _
                                & " Task.tsIncludeInWrkHrs " _
                                & " HAVING Task.tsIncludeInWrkHrs = " & ClsValueParser.BooleanValue(True) _
                                & strEmpQuery & " ) A "

                    ' As in Time In-Out, the date conditions act on the outer rows after each
                    ' day's costs are computed, so a day is either fully in or fully out.
                    cndBuilder.BaseQuery = ws_Query

                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        cndBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        cndBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        cndBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        cndBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    ws_Query = cndBuilder.GetQuery()

                    ' The filled table, rather than the return value, goes to the grid. Its
                    ' DISTINCT outer rows come in the order the database returns them, because no
                    ' ORDER BY is added.
                    clsDataStore.Access.FillStatement(ws_Query, odt_Timesheet)

                    grdReports.DataSource = odt_Timesheet

                    wp_HideGridColumn()

                ' Leave Details lists each leave day with its leave name, status and notes, built
                ' from two timesheet sources.
                Case eWorkSpaceQuery.System.WS_Leave_LeaveDetails

                    ' In the first half, Status is looked up through Timesheet.rlID. Leave
                    ' recorded directly with no request therefore shows an empty Status.
                    lblText.Text = "Leave Details"

                    ' Leave rows come from two queries joined by UNION ALL. This one lists leave
                    ' recorded directly on the timesheet (Timesheet.lvID); the second lists leave
                    ' taken through a request (Timesheet.rlID). A timesheet carrying both IDs
                    ' appears once in each. Both select lists must keep the same columns in the
                    ' same order. No of Days starts as the text '1', and lvType_syscID is selected
                    ' so the loop below can mark half days.
                    ws_Query = "SELECT Timesheet.tmDate AS [Date],Employee.empName AS [Employee Name], " _
                             & "Leave.lvName AS [Leave], '1' AS [No of Days], sysChild.syscName AS [Status],lvType_syscID,tmlvNotes as [Notes] " _
                             & " FROM (((Timesheet " _
                             & "  LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) " _
                             & "  LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID) " _
                             & " LEFT JOIN sysChild ON RequestLeave.rlStatus_syscID = sysChild.syscID) " _
                             & "  LEFT JOIN Employee ON Timesheet.empID = Employee.empID " _
                             & " WHERE Timesheet.lvID <> 0 " _
                             & " AND Timesheet.empID IN (" & strLeaveQuery & ")"

                    ' The builder's conditions go onto the first SELECT only; the UNION part gets
                    ' its own date conditions later.
                    cndBuilder.BaseQuery = ws_Query

                    ' When one employee is picked, strLeaveQuery already holds that same ID, so
                    ' this condition repeats a restriction the IN list has already applied.
                    If cboEmployee.SelectedValue <> 0 Then
                        cndBuilder.Add("Timesheet.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                    End If

                    ' Dates test Timesheet.tmDate in both halves, so the two lists cover the same
                    ' period.
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    ' ws_Query now holds the finished first SELECT with its conditions, before the
                    ' builder is pointed at the second.
                    ws_Query = cndBuilder.GetQuery()


                    ' This text begins with UNION ALL and is appended to the first query. It gets
                    ' no employee combo condition of its own; strLeaveQuery already limits it to
                    ' the selected employee, or to everyone in odt_Employee.
                    str = " UNION ALL SELECT Timesheet.tmDate AS [Date],Employee.empName AS [Employee Name], " _
                            & "Leave.lvName AS [Leave],'1' AS [No of Days]," _
                            & " SysChild.syscName AS [Status],lvType_syscID,rlNotes as [Notes] " _
                            & " FROM (((Timesheet LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID) " _
                            & " LEFT JOIN Leave ON RequestLeave.lvID = Leave.lvID)" _
                            & " LEFT JOIN syschild ON RequestLeave.rlStatus_syscID = Syschild.syscID)" _
                            & " LEFT JOIN Employee ON Timesheet.empID = Employee.empID" _
                            & " WHERE Timesheet.rlID <> 0" _
                            & " AND Timesheet.empID IN (" & strLeaveQuery & ")"

                    ' The builder is reused with the second SELECT as its base, and only date
                    ' conditions are added to it.
                    cndBuilder.BaseQuery = str

                    ' The same three date cases are repeated here because each SELECT joined by
                    ' UNION ALL needs its own conditions.
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    ' str now holds the second SELECT, still starting with UNION ALL, ready to
                    ' follow ws_Query.
                    str = cndBuilder.GetQuery()

                    ' The ORDER BY after the second part sorts the combined result, not only the
                    ' second query.
                    ws_Query = ws_Query & str & " ORDER BY Date "

                    ' FillStatement fills grdReportDataTable, whose rows are edited below before
                    ' the grid sees them.
                    clsDataStore.Access.FillStatement(ws_Query, grdReportDataTable)

                    ' Half-day leave shows as 0.5 days; rows with a NULL lvType_syscID keep '1'.
                    For Each dr In grdReportDataTable.Rows
                        ' NULL types are skipped before the comparison, so only stored type values
                        ' are tested against eSysChild.HalfDay.
                        If Not IsDBNull(dr("lvType_syscID")) Then
                            If dr("lvType_syscID") = eSysChild.HalfDay Then
                                ' The new value is text, like the '1' the query put in the column.
                                ' Read as numbers, two half days and one full day make 2.
                                dr("No of Days") = "0.5"
                            End If
                        End If
                    Next

                    ' The table is bound only after every row is adjusted, so the grid never shows
                    ' the unadjusted counts.
                    grdReports.DataSource = grdReportDataTable

                    wp_HideGridColumn()

                ' Leave Summary shows, for each employee and leave type, the days allowed, the
                ' days taken and the days left.
                Case eWorkSpaceQuery.System.WS_Leave_LeaveSummary

                    lblText.Text = "Leave Summary"

                    ' The 0.01 literals only make Leave Taken and Outstanding fractional numeric
                    ' columns. The loop below overwrites both for every row, so a total such as
                    ' 1.5 fits. No date filter applies here, so the counts cover all timesheets of
                    ' each employee.
                    ws_Query = " SELECT Employee.empLeaveEffectiveDate AS [Effective Date]," _
                             & "Employee.empName AS [Employee],Leave.lvName AS [Leave]," _
                             & " EmployeeLeave.lvID,EmployeeLeave.elvDays AS [Total Leave],0.01 AS [Leave Taken], " _
                             & " 0.01 AS [Outstanding],Employee.empID FROM (EmployeeLeave " _
                             & " LEFT JOIN Leave ON EmployeeLeave.lvID = Leave.lvID) LEFT JOIN Employee " _
                             & "ON EmployeeLeave.empID = Employee.empID " _
                             & " WHERE EmployeeLeave.empid IN (" & strLeaveQuery & ")" _
                             & " ORDER BY empName,Employee.empLeaveEffectiveDate"

                    ' The fill gives one row per EmployeeLeave entry. empID and lvID are kept in
                    ' the result so each row's counts can be queried.
                    clsDataStore.Access.FillStatement(ws_Query, omlvLeave)

                    ' For each employee and leave row, Leave Taken adds up three counts. The first
                    ' is timesheet days linked to a request for this leave. The second is full
                    ' days recorded directly on the timesheet. The third is half days recorded
                    ' directly, halved. Example: 3 request days, 2 direct full days and 3 direct
                    ' half days give 3 + 2 + 1.5 = 6.5 taken; with 10 days allowed, Outstanding is
                    ' 3.5.
                    For Each rowTempLeave In omlvLeave.Rows

                        ' COUNT of rlID counts linked timesheet rows. The WHERE on
                        ' RequestLeave.lvID drops rows whose request is missing, so only days
                        ' linked to a request for this leave type are counted. The effective date
                        ' shown in the row does not limit any count.
                        strQuery = "SELECT COUNT(Timesheet.rlID) FROM Timesheet " _
                                        & " LEFT JOIN RequestLeave ON RequestLeave.rlID = Timesheet.rlID " _
                                        & " WHERE RequestLeave.lvID = " & rowTempLeave("lvID") & "" _
                                        & " AND Timesheet.empID = " & rowTempLeave("empID") & ""

                        ' IIf evaluates both of its arguments, so GetSingleValue runs this query
                        ' twice; a NULL result counts as 0. Request-linked days count as whole
                        ' days whatever their lvType_syscID.
                        lveBalance = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(strQuery)), 0, clsDataStore.Access.GetSingleValue(strQuery))

                        ' Direct full days match on Timesheet.lvID. A row with a NULL
                        ' lvType_syscID fails the <> test in SQL, so it is counted in neither this
                        ' query nor the half-day one.
                        strQuery = "SELECT COUNT(lvID) FROM Timesheet WHERE empID = " & rowTempLeave("empID") & "" _
                                        & " AND lvID = " & rowTempLeave("lvID") _
                                        & " AND lvType_syscID <> " & eSysChild.HalfDay

                        ' Direct full days are added onto the request days already held in
                        ' lveBalance.
                        lveBalance = lveBalance + IIf(IsDBNull(clsDataStore.Access.GetSingleValue(strQuery)), 0, clsDataStore.Access.GetSingleValue(strQuery))

                        ' Half days use the same match with = instead of <>, so each direct leave
                        ' row falls in at most one of the two counts.
                        strQuery = "SELECT COUNT(lvID) FROM Timesheet WHERE empID = " & rowTempLeave("empID") & "" _
                                        & " AND lvID = " & rowTempLeave("lvID") _
                                        & " AND lvType_syscID = " & eSysChild.HalfDay

                        ' nmLeaveCount holds the raw half-day count until it is halved.
                        nmLeaveCount = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(strQuery)), 0, clsDataStore.Access.GetSingleValue(strQuery))

                        ' Two half days make one day, e.g. 3 half days give 1.5.
                        nmLeaveCount = Math.Round(nmLeaveCount / 2, 2)

                        ' Rounding to two places cannot change a halved count, since n/2 has at
                        ' most one decimal place; the result then joins the total.
                        lveBalance = lveBalance + nmLeaveCount

                        ' Leave Taken is written into the row being enumerated. Only column values
                        ' change, not the row collection, so the For Each continues.
                        rowTempLeave("Leave Taken") = lveBalance
                        ' Outstanding goes negative when the days taken exceed elvDays.
                        rowTempLeave("Outstanding") = rowTempLeave("Total Leave") - lveBalance

                    Next

                    ' omlvLeave is bound only after every row has its Leave Taken and Outstanding
                    ' set, so the grid never shows the 0.01 starting values.
                    grdReports.DataSource = omlvLeave

                    wp_HideGridColumn()

                Case eWorkSpaceQuery.System.WS_Exp_ExpenseReport

                    lblText.Text = "Expense Summary"

                    ' Gives one row per expense with its total; Expense Details below gives one
                    ' row per detail line instead.
                    ws_Query = "SELECT expDate AS [Date],empName AS [Employee],Project.PMName AS [Project], Work.WMName AS [Work]," _
                             & "Task.tsName AS [Task],Subtask.stsName AS [Subtask]," _
                             & " syscName AS [Status], expTotalAmount AS [Total Amount],expDescription AS [Notes] " _
                             & " FROM (((((Expense " _
                             & " LEFT JOIN Employee ON Expense.empID = Employee.empID)" _
                             & " LEFT JOIN Project ON Expense.PMID = Project.PMID)" _
                             & " LEFT JOIN [Work] ON Expense.WMID = Work.WMID)" _
                             & " LEFT JOIN Task ON Expense.tsID = Task.tsID)" _
                             & " LEFT JOIN Subtask ON Expense.stsID = subtask.stsID)" _
                             & " LEFT JOIN sysChild ON Expense.expStatus_syscID = sysChild.syscID "

                    ' Expense filters work on columns of the Expense row itself, since the
                    ' employee, project and task IDs are stored there.
                    cndBuilder.BaseQuery = ws_Query


                    ' With all employees chosen no condition is added, so expenses of every
                    ' employee appear.
                    If cboEmployee.SelectedValue <> 0 Then
                        cndBuilder.Add("Expense.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                    End If

                    ' Project filters match Expense.PMID directly, so once a project is picked an
                    ' expense with no project is excluded.
                    If cboProject.SelectedValue <> 0 Then
                        cndBuilder.Add("Expense.PMID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)
                    End If

                    ' The task filter matches Expense.tsID, the task recorded on the expense
                    ' header.
                    If cboTask.SelectedValue <> 0 Then
                        cndBuilder.Add("Expense.tsID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboTask.SelectedValue, Nothing, True)
                    End If

                    ' Dates test expDate, the expense's own date; timesheet dates play no part
                    ' here.
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        cndBuilder.Add("expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        cndBuilder.Add("expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        cndBuilder.Add("expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        cndBuilder.Add("expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    ws_Query = cndBuilder.GetQuery()

                    ' Sorting by employee name, then date, puts each employee's expenses in date
                    ' order.
                    ws_Query = ws_Query & " ORDER BY empName,expDate "

                    ' The result is bound straight from the returned table, and wp_HideGridColumn
                    ' is then called.
                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)

                    wp_HideGridColumn()

                ' Expense Details repeats each expense's header fields on every one of its detail
                ' lines.
                Case eWorkSpaceQuery.System.WS_Exp_ExpenseDetails

                    lblText.Text = "Expense Details"

                    ' The LEFT JOIN on ExpenseDetail keeps an expense without detail lines as one
                    ' row with an empty Amount and Expense Type.
                    ws_Query = "SELECT expDate AS [Date],empName AS [Employee],Project.PMName AS [Project], Work.WMName AS [Work]," _
                             & "Task.tsName AS [Task],Subtask.stsName AS [Sub Task], usrcName AS [Expense Type]," _
                             & " exdAmount AS [Amount],exdDescription AS [Description],expDescription AS [Notes]" _
                             & " FROM ((((((Expense " _
                             & " LEFT JOIN ExpenseDetail ON Expense.expID = ExpenseDetail.expID)" _
                             & " LEFT JOIN usrChild ON ExpenseDetail.exdType_usrcID = usrChild.usrcID)" _
                             & " LEFT JOIN Employee ON Expense.empID = Employee.empID)" _
                             & " LEFT JOIN Project ON Expense.PMID = Project.PMID)" _
                             & " LEFT JOIN [Work] ON Expense.WMID = Work.WMID)" _
                             & " LEFT JOIN Task ON Expense.tsID = Task.tsID)" _
                             & " LEFT JOIN Subtask ON Expense.stsID = Subtask.stsID"


                    cndBuilder.BaseQuery = ws_Query

                    ' These filters match Expense header columns, so every detail line of a
                    ' matching expense is kept.
                    If cboEmployee.SelectedValue <> 0 Then
                        cndBuilder.Add("Expense.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                    End If

                    If cboProject.SelectedValue <> 0 Then
                        cndBuilder.Add("Expense.PMID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)
                    End If

                    If cboTask.SelectedValue <> 0 Then
                        cndBuilder.Add("Expense.tsID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboTask.SelectedValue, Nothing, True)
                    End If

                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        cndBuilder.Add("expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        cndBuilder.Add("expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        cndBuilder.Add("expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        cndBuilder.Add("expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    ws_Query = cndBuilder.GetQuery()

                    ' This ORDER BY sorts by employee and date only, so the order of one expense's
                    ' detail lines is left to the database.
                    ws_Query = ws_Query & " ORDER BY empName,expDate"

                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)

                    wp_HideGridColumn()

                ' Holiday List shows every entry of each active holiday list.
                Case eWorkSpaceQuery.System.WS_CalendarReport

                    lblText.Text = "Holiday List"

                    ' Lists only entries of active holiday lists, ordered by date; no filter
                    ' controls apply.
                    ws_Query = "SELECT Holiday.hlName AS [Holiday List Name]," _
                             & "HolidayList.hllDate AS [Date], HolidayList.hllName AS [Name],HolidayList.hllNotes AS [Description]" _
                             & " FROM Holiday " _
                             & " LEFT JOIN HolidayList ON Holiday.hlID = HolidayList.hlID Where hlIsActive = " & ClsValueParser.BooleanValue(True) & " ORDER BY hllDate"

                    ' hlIsActive is a Holiday column tested after the LEFT JOIN. Inactive lists
                    ' therefore drop out entirely, while an active list with no entries still
                    ' gives one row with an empty date and name.
                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)

                ' Employee master lists all employees, active or not, with IsActive shown as a
                ' column instead of used as a filter.
                Case eWorkSpaceQuery.System.WS_Master_EmployeeDetails

                    lblText.Text = "Master - Employee"

                    ' The LEFT JOIN keeps employees with no designation, shown with an empty
                    ' Designation.
                    ws_Query = "SELECT empName AS [Name],empAddress AS [Address],empMobileNo AS [Mobile No]," _
                                & " empEmail AS [Email ID],empJoinDate AS [Joining Date],empLeaveDate AS[Leaving Date]," _
                                & " usrChild.usrcName AS [Designation], empLoginID AS [Login Name], empIsActive As [IsActive] " _
                                & " FROM Employee LEFT JOIN usrChild ON Employee.empDesig_usrcID = usrChild.usrcID  ORDER BY empName "

                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)

                    wp_HideGridColumn()


                ' Task master lists all tasks, inactive ones included, with their flags shown as
                ' columns and in no fixed order.
                Case eWorkSpaceQuery.System.WS_Master_TaskMaster

                    lblText.Text = "Master - Task"

                    ws_Query = "SELECT tsName AS [Task],tsDescription AS [Description]," _
                                & " tsIsActive AS [Is Active],tsFwdCapture AS [Forward Capture]," _
                                & " tsIncludeInWrkHrs AS [Include In Work Hrs],tsNotes AS [Notes]" _
                                & " FROM Task"

                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)

                    wp_HideGridColumn()


                ' The LEFT JOIN keeps subtasks whose task is missing, and rows are ordered by
                ' subtask ID rather than by name.
                Case eWorkSpaceQuery.System.WS_Master_SubTask

                    lblText.Text = "Master - Subtask"

                    ws_Query = "SELECT SubTask.stsName AS [Sub Task], Task.tsName AS [Task], " _
                            & "SubTask.stsDescription AS [Description] FROM SubTask " _
                            & "LEFT JOIN Task ON SubTask.tsID = Task.tsID " _
                            & "ORDER BY SubTask.stsID "

                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)


                ' Project master lists every project as stored, with no join and no ordering.
                Case eWorkSpaceQuery.System.WS_Master_Project

                    lblText.Text = "Master - Project"

                    ws_Query = "SELECT PMName AS [Project],PMStartDate AS [Start Date],PMEndDate AS [End Date], " _
                            & " PMDescription AS [Description],PMNotes AS [Notes] FROM Project"

                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)

                    wp_HideGridColumn()


                ' Work master shows each work item with its project and work type name. Items
                ' lacking either still show, with that column empty.
                Case eWorkSpaceQuery.System.WS_Master_Work

                    lblText.Text = "Master - Work"

                    ws_Query = "SELECT Work.WMName AS [Work],Project.PMName AS [Project], " _
                             & "Work.WMDescription AS [Description], usrChild.usrcName AS [Work Type] " _
                             & " FROM ([Work] LEFT JOIN Project ON Work.PMID = Project.PMID) " _
                             & " LEFT JOIN usrChild ON Work.WMType_usrcID = usrchild.usrcID "

                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)

                ' Holiday master lists the holiday lists themselves, not their dates, sorted by
                ' name, whether active or not.
                Case eWorkSpaceQuery.System.WS_Master_Holiday

                    lblText.Text = "Master - Holiday"

                    ws_Query = "SELECT hlName AS [Holiday List],hlDescription AS [Description] " _
                            & " FROM Holiday ORDER BY hlName"

                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)

                ' Leave master lists leave types as stored, with no ordering.
                Case eWorkSpaceQuery.System.WS_Master_Leave

                    lblText.Text = "Master - Leave"

                    ws_Query = "SELECT lvName AS [Leave],lvNoOfDays AS [No Of Days], " _
                             & "lvNeedsApproval AS [Needs Approval],lvNotes AS [Notes] FROM Leave"

                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)

                    wp_HideGridColumn()

                ' Parameter master lists each user parameter value under its type name, sorted by
                ' type name.
                Case eWorkSpaceQuery.System.WS_Master_Parameter

                    lblText.Text = "Master - Parameter"

                    ' Lite and FreeTrail editions leave out parameter types with usrpID 1, 4 and
                    ' 5.
                    If lg_Edition = eEdition.Lite Or lg_Edition = eEdition.FreeTrail Then
                        ' The INNER JOIN drops any value whose usrpID matches no usrParent row, in
                        ' both branches.
                        ws_Query = "SELECT usrParent.usrpName AS Type, usrChild.usrcName AS Name " _
                                  & "FROM usrChild INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpID " _
                                  & "Where usrParent.usrpID NOT IN(1,4,5) ORDER BY usrpName"
                    Else
                        ' Other editions list every parameter type.
                        ws_Query = "SELECT usrParent.usrpName AS Type, usrChild.usrcName AS Name " _
                                  & "FROM usrChild INNER JOIN usrParent ON usrChild.usrpID = usrParent.usrpID " _
                                  & "ORDER BY usrpName"
                    End If

                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)


                ' Project Estimated Vs Actual places estimated cost and hours beside actual cost
                ' and hours, one row per project. A project with expenses but no counted hours
                ' still gets a row from the expense half, with Actual Hours 0. A project with
                ' neither gives no row.
                Case eWorkSpaceQuery.System.WS_Prj_ProjectEstimateVsActual
                    lblText.Text = "Project - Estimated Vs Actual"

                    Dim dt As New DataTable

                    ' Actual cost joins two sources with UNION ALL: timesheet hours times each
                    ' employee's hourly cost, and expense totals with 0 hours. The timesheet part
                    ' groups by emp1.empCostPerHr, so employees with different rates give separate
                    ' inner rows, and the outer query adds them up per project. Example: 10 hours
                    ' at 20, 5 hours at 30 and 50 of expenses give Actual Cost 400 and Actual
                    ' Hours 15. Estimated values repeat unchanged in every inner row, so grouping
                    ' on them does not split a project. PMID keeps two projects with the same name
                    ' apart. HAVING drops hours and expenses that match no project. The filter
                    ' controls are not applied to this report.
                    ws_Query = " SELECT Project,PMID,[Project Manager],[Estimated Cost], SUM([Actual Cost]) AS [Actual Cost]," _
                                & "[Estimated Hours], SUM([Actual Hours]) AS [Actual Hours] FROM " _
                                & "( SELECT Project.PMName AS [Project],Project.PMID,Emp2.empName AS [Project Manager]," _
                                & " PMEstimatedCost AS [Estimated Cost], SUM(tmdNoOfHours) * emp1.empCostPerHr AS [Actual Cost]," _
                                & " PMEstimatedHours AS [Estimated Hours],SUM(tmdNoOfHours) AS [Actual Hours]" _
                                & " FROM ((((Timesheet " _
                                & " LEFT JOIN TimesheetDetail ON Timesheet.tmID = TimesheetDetail.tmID)" _
                                & " LEFT JOIN Employee AS Emp1 ON Emp1.empID = Timesheet.empID)" _
                                & " LEFT JOIN Project ON Project.PMID = TimesheetDetail.PMID)" _
                                & " LEFT JOIN Employee AS Emp2 ON Emp2.empID = Project.empID)" _
                                & " LEFT JOIN Task ON Task.tsID = TimesheetDetail.tsID" _
                                & " WHERE tsIncludeInWrkHrs = " & ClsValueParser.BooleanValue(True) & "" _
                                & " GROUP BY Project.PMName,Project.PMID,emp1.empCostPerHr,PMEstimatedCost," _
                                & " PMEstimatedHours,emp2.empName" _
                                & " UNION ALL " _
                                & " SELECT Project.PMName AS [Project],Project.PMID,Emp2.empName AS [Project Manager],PMEstimatedCost AS [Estimated Cost]," _
                                & " SUM(expTotalAmount) AS [Actual Cost],PMEstimatedHours AS [Estimated Hours]," _
                                & " 0 AS [Actual Hours]" _
                                & " FROM (Expense " _
                                & " LEFT JOIN Project ON Project.PMID = Expense.PMID) " _
                                & " LEFT JOIN Employee AS Emp2 ON Emp2.empID = Project.empID" _
                                & " GROUP BY Project.PMName,Project.PMID,Emp2.empName,PMEstimatedCost,PMEstimatedHours) A" _
                                & " GROUP BY Project,PMID,[Project Manager],[Estimated Cost],[Estimated Hours]" _
                                & " HAVING Project IS NOT NULL "

                    ' The filled odt_Expense, not the return value, is bound next.
                    clsDataStore.Access.FillStatement(ws_Query, odt_Expense)

                    grdReports.DataSource = odt_Expense

                    wp_HideGridColumn()


                ' Project Summary totals hours and cost per project, work, task, subtask and
                ' employee.
                Case eWorkSpaceQuery.System.WS_Prj_ProjectSummary

                    lblText.Text = "Project - Project Summary"

                    ' Cost is computed per employee because Emp1.empCostPerHr is grouped; dates
                    ' are not applied to this report.
                    ws_Query = "SELECT  Project.PMName AS [Project], Work.WMName AS [Work], Task.tsName AS [Task],Subtask.stsName AS [Sub Task]," _
                                & " Emp1.empName AS [Employee],UC.usrcName AS [Designation], SUM(tmdNoOfHours) AS [No of Hrs Worked]," _
                                & "SUM(tmdNoOfHours) * Emp1.empCostPerHr AS [Total Cost] FROM ((((((TimesheetDetail" _
                                & " LEFT JOIN Timesheet ON TimesheetDetail.tmID=Timesheet.tmID)" _
                                & " LEFT JOIN Project ON TimesheetDetail.pmID = Project.PMID)" _
                                & " LEFT JOIN [Work] ON TimesheetDetail.WMID = Work.WMID)" _
                                & " LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID)" _
                                & " LEFT JOIN Subtask ON TimesheetDetail.stsID = Subtask.stsID)" _
                                & " LEFT JOIN Employee AS Emp1 ON Timesheet.empID = Emp1.empID)" _
                                & " LEFT JOIN UsrChild AS UC ON Emp1.empDesig_usrcID=UC.usrcID "


                    ' strLeaveQuery is not used here; only the three combos filter, and each is
                    ' skipped at 0.
                    cndBuilder.BaseQuery = ws_Query

                    ' The project and task filters test detail rows, so an employee's other work
                    ' that day is left out of the totals.
                    If cboProject.SelectedValue <> 0 Then
                        cndBuilder.Add("TimesheetDetail.pmID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)
                    End If

                    ' The employee condition comes from the combo directly; with all employees
                    ' chosen, the hours of every employee appear.
                    If cboEmployee.SelectedValue <> 0 Then
                        cndBuilder.Add("Timesheet.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                    End If

                    If cboTask.SelectedValue <> 0 Then
                        cndBuilder.Add("TimesheetDetail.tsID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboTask.SelectedValue, Nothing, True)
                    End If

                    ws_Query = cndBuilder.GetQuery()

                    ' Every selected column that is not summed is grouped, plus Emp1.empCostPerHr,
                    ' which Total Cost multiplies outside the SUM. For example, 7.5 hours at 12
                    ' give a Total Cost of 90.
                    ws_Query = ws_Query & "  GROUP BY Project.PMName,Work.WMName,Task.tsName,Subtask.stsName,Emp1.empName,UC.usrcName,Emp1.empCostPerHr "
                    ' Sorting by employee name only leaves the order of one employee's rows to the
                    ' database.
                    ws_Query = ws_Query & " ORDER BY Emp1.empName "

                    clsDataStore.Access.FillStatement(ws_Query, odt_Timesheet)

                    grdReports.DataSource = odt_Timesheet

                    wp_HideGridColumn()

                ' Project Details lists each detail entry with its times, hours and cost; for
                ' example, 2.5 hours at 40 give a Total Cost of 100.
                Case eWorkSpaceQuery.System.WS_Prj_ProjectDetails

                    Dim strOtQuery As String = ""

                    lblText.Text = "Project - Project Details"


                    ' The employee list applies only when one employee is picked. With "all" there
                    ' is no employee restriction, unlike the reports that always use
                    ' strLeaveQuery.
                    If cboEmployee.SelectedValue = 0 Then
                        strOtQuery = ""
                    Else
                        ' Here strLeaveQuery holds only the chosen ID, so this acts as a
                        ' one-employee filter.
                        strOtQuery = " WHERE Timesheet.empID IN (" & strLeaveQuery & ")"
                    End If

                    ' The base query ends with strOtQuery, so it may or may not already contain a
                    ' WHERE when the builder receives it.
                    ws_Query = "SELECT Timesheet.tmDate AS [Date],  Project.PMName AS [Project], Work.WMName AS [Work], Task.tsName AS [Task],Subtask.stsName AS [Sub Task], Emp1.empName AS [Employee],UC.usrcName AS [Designation], " _
                               & ClsFieldParser.FormatTimeField("TimeSheetDetail.TmdFromTime", _
                                    ClsFieldParser.TimeFormat.hhmm, ":") _
                               & " AS [From Time]," & ClsFieldParser.FormatTimeField("TimeSheetDetail.TmdToTime", _
                                    ClsFieldParser.TimeFormat.hhmm, ":") _
                               & " AS [To Time], " _
                               & " tmdNoOfHours AS [No of Hrs Worked],tmdNoOfHours * Emp1.empCostPerHr AS [Total Cost], tmNotes AS [Notes],TimesheetDetail.tmdtNotes as Description " _
                               & " FROM ((((((TimesheetDetail" _
                               & " LEFT JOIN Timesheet ON TimesheetDetail.tmID=Timesheet.tmID)" _
                               & " LEFT JOIN Project ON TimesheetDetail.pmID = Project.PMID)" _
                               & " LEFT JOIN [Work] ON TimesheetDetail.WMID = Work.WMID)" _
                               & " LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID)" _
                               & " LEFT JOIN Subtask ON TimesheetDetail.stsID = Subtask.stsID)" _
                               & " LEFT JOIN Employee AS Emp1 ON Timesheet.empID = Emp1.empID)" _
                               & " LEFT JOIN UsrChild AS UC ON Emp1.empDesig_usrcID=UC.usrcID " _
                                & strOtQuery


                    cndBuilder.BaseQuery = ws_Query

                    ' Project and task conditions test the detail row, matching the project and
                    ' task shown on each line.
                    If cboProject.SelectedValue <> 0 Then
                        cndBuilder.Add("TimesheetDetail.pmID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)

                    End If

                    If cboTask.SelectedValue <> 0 Then
                        cndBuilder.Add("TimesheetDetail.tsID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboTask.SelectedValue, Nothing, True)
                    End If
                    ' Dates test the header date, which is also the Date column of each line.
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    ws_Query = cndBuilder.GetQuery()

                    ws_Query = ws_Query & " ORDER BY Emp1.empName,Timesheet.tmDate "

                    clsDataStore.Access.FillStatement(ws_Query, odt_Timesheet)

                    grdReports.DataSource = odt_Timesheet

                    wp_HideGridColumn()


                ' Designation Summary totals hours per designation for the employees in
                ' strLeaveQuery, across all projects unless one is picked.
                Case eWorkSpaceQuery.System.WS_DesignationSummary

                    lblText.Text = "Designation Summary"

                    ' Hours are totalled per designation. The bare usrcName in the GROUP BY below
                    ' refers to the Designation alias, the only usrChild in this join.
                    ws_Query = "SELECT Designation.usrcName AS [Designation], SUM(tmdNoOfHours) AS [No of Hrs Worked]" _
                                & " FROM ((TimesheetDetail" _
                                & " LEFT JOIN Timesheet ON TimesheetDetail.tmID=Timesheet.tmID)" _
                                & " LEFT JOIN Employee AS Emp1 ON Timesheet.empID = Emp1.empID)" _
                                & " LEFT JOIN UsrChild AS Designation ON Emp1.empDesig_usrcID=Designation.usrcID" _
                                & " WHERE Timesheet.empID IN (" & strLeaveQuery & ") "


                    ' Only the project combo and the dates filter further. The employee and task
                    ' combos are not applied here, though strLeaveQuery still follows the employee
                    ' pick.
                    cndBuilder.BaseQuery = ws_Query

                    ' The project condition acts before grouping, so each designation's total then
                    ' covers only that project's hours.
                    If cboProject.SelectedValue <> 0 Then
                        cndBuilder.Add("TimesheetDetail.pmID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)
                    End If


                    ' Dates test the timesheet header date, limiting which days feed each
                    ' designation's total.
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    ws_Query = cndBuilder.GetQuery()

                    ' With designation as the only grouping key, employees without a designation
                    ' share a single row with an empty Designation.
                    ws_Query = ws_Query & " Group BY usrcName"

                    clsDataStore.Access.FillStatement(ws_Query, odt_Timesheet)

                    grdReports.DataSource = odt_Timesheet

                    wp_HideGridColumn()

                ' Designation Details lists each detail entry with the employee's designation,
                ' project and task.
                Case eWorkSpaceQuery.System.WS_DesignationDetails

                    lblText.Text = "Designation Details"

                    ws_Query = "SELECT Timesheet.tmDate AS [Date], Designation.usrcName AS [Designation], Emp1.empName AS [Employee], " _
                                & " Project.PMName AS [Project],  Task.tsName AS [Task]," _
                                & "tmdNoOfHours AS [No of Hrs Worked] " _
                                & " FROM ((((TimesheetDetail" _
                                & " LEFT JOIN Timesheet ON TimesheetDetail.tmID=Timesheet.tmID) " _
                                & " LEFT JOIN Project ON TimesheetDetail.pmID = Project.PMID) " _
                                & " LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID) " _
                                & " LEFT JOIN Employee AS Emp1 ON Timesheet.empID = Emp1.empID) " _
                                & " LEFT JOIN UsrChild AS Designation ON Emp1.empDesig_usrcID=Designation.usrcID " _
                                & " WHERE Timesheet.empID IN (" & strLeaveQuery & ") "

                    ' Besides strLeaveQuery, the employee, project and task combos each add their
                    ' own condition when not 0. With one employee picked, the employee condition
                    ' repeats the IN list's restriction.
                    cndBuilder.BaseQuery = ws_Query

                    If cboEmployee.SelectedValue <> 0 Then
                        cndBuilder.Add("Timesheet.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                    End If

                    If cboProject.SelectedValue <> 0 Then
                        cndBuilder.Add("TimesheetDetail.pmID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)
                    End If

                    If cboTask.SelectedValue <> 0 Then
                        cndBuilder.Add("TimesheetDetail.tsID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboTask.SelectedValue, Nothing, True)
                    End If

                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        cndBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    ws_Query = cndBuilder.GetQuery()

                    ' Sorting by employee name and date keeps each employee's entries together in
                    ' date order.
                    ws_Query = ws_Query & " ORDER BY Emp1.empName,Timesheet.tmDate  "

                    clsDataStore.Access.FillStatement(ws_Query, odt_Timesheet)

                    grdReports.DataSource = odt_Timesheet

                    wp_HideGridColumn()

                ' Last Timesheet Entered lists active employees with the date of their latest
                ' timesheet.
                Case eWorkSpaceQuery.System.WS_Others_LastTimesheetEntered

                    lblText.Text = "Others - Last Timesheet Entered"
                    ' The LEFT JOIN keeps active employees who never entered a timesheet, with an
                    ' empty Last Timesheet. Rows are grouped by name only, so two active employees
                    ' with the same name share one row.
                    ws_Query = "SELECT empName AS [Employee Name], MAX(tmDate) AS [Last Timesheet]" _
                                & " FROM Employee LEFT JOIN Timesheet ON Employee.empId=Timesheet.empID" _
                                & " WHERE empIsActive = " & ClsValueParser.BooleanValue(True) _
                                & " GROUP BY empName"

                    ' No date or employee filter applies, and the result is bound as returned,
                    ' without wp_HideGridColumn.
                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)

            End Select

        Catch ex As Exception
            ' The grid stays cleared when the failure comes before binding.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

End Class
