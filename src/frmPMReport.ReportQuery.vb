Imports System.Data.SqlClient
Imports Microsoft.Office.Interop

Partial Public Class frmPMReport
    Inherits System.Windows.Forms.Form

#Region "Methods"

    ''' <summary>
    ''' Runs the report for the selected tvMyReports node. It builds an Access SQL string for that
    ''' node's tag, stores it in the form-level ws_Query, fills a DataTable through
    ''' clsDataStore.Access and binds the table to grdReports. cboProject sets the project scope,
    ''' and the Checked state of the two date pickers sets the date scope. Most cases keep only rows
    ''' tied to projects whose Project.empID equals gl_EmpID. Many cases add a UNION ALL branch for
    ''' gl_EmpID's own records.
    ''' </summary>
    Private Sub wp_Query()
        Dim strTempQuery As String = ""
        Dim tempWS_Query As String
        Dim drow As DataRow
        Dim dtReports As New DataTable
        Dim dtTimeSheetCost As New DataTable
        Dim dtProjectCost As New DataTable
        Dim dtLeaveGrid As New DataTable
        Dim clsWhere As New ClsConditionBuilder

        Try
            ' Unbinding first means that an early exit, a tag with no Case or a failed query
            ' leaves an empty grid instead of the previous report's rows.
            grdReports.DataSource = Nothing
            ' The Object tag is turned into a String here. Each numeric Case below turns it back
            ' into a number for the comparison, so a tag that is not numeric ends in the Catch.
            Dim value As String = tvMyReports.SelectedNode.Tag
            Dim strProject As String = ""
            Dim i As Integer
            ' A SelectedValue of 0 is the "<<All>>" row that wp_Fill_PMProject adds to odt_Project
            ' with PMID 0. In that case the project list is built from the other rows of
            ' odt_Project. Otherwise the list is the single chosen PMID.
            If cboProject.SelectedValue = 0 Then
                ' The loop starts at 1, so row 0 is left out of the list. Item(1) is PMID, the
                ' second column of the project query. With rows <<All>>/0, Alpha/7 and Beta/9,
                ' Count is 3. i=1 adds "7,", and i=2 adds "9" with no comma because 2 is not below
                ' 2, so strProject ends as "7,9".
                For i = 1 To odt_Project.Rows.Count - 1
                    strProject = strProject & odt_Project.Rows(i).Item(1).ToString
                    strProject = strProject & IIf(i < odt_Project.Rows.Count - 1, ",", String.Empty) 'Will add "," between the cycles to avoid variable "," problem
                Next
            Else
                ' The chosen PMID goes into the IN lists below as it is, so picking project 7
                ' gives "IN (7)".
                strProject = cboProject.SelectedValue
            End If
            ' An empty list stops here for every tag, as when odt_Project holds only the "<<All>>"
            ' row. This includes reports that never read strProject, such as 7, 31 or 41, and the
            ' grid stays empty.
            If strProject = "" Then Exit Sub

            ' Each Case sets the caption in lblText, builds its SQL and binds the result. A tag
            ' with no Case here only leaves the grid cleared. Tags 4, 5, 6, 51, 52, 63 and 7000
            ' are the ones for which tvMyReports_AfterSelect enables the date pickers.
            Select Case value
                Case 1001
                    lblText.Text = "Timesheet Time In-Out"
                    ' ws_Query is a form-level field, so at this point it still holds the last
                    ' query an earlier run built. This case adds date conditions to that text
                    ' instead of building a SELECT of its own. It stores the result back, so the
                    ' next run starts from the already filtered text.
                    clsWhere.BaseQuery = ws_Query
                    ' These three tests cover every state with at least one picker checked. From
                    ' only gives tmDate >= from, both give a closed range, and to only gives
                    ' tmDate <= to. With neither checked, no date condition is added. Most later
                    ' cases repeat this pattern.
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        clsWhere.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                    End If
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        clsWhere.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                        clsWhere.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                    End If

                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        clsWhere.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                    End If
                    ' The builder's combined text, base query plus any date conditions, replaces
                    ' ws_Query and is what runs next.
                    ws_Query = clsWhere.GetQuery
                    ' The two-argument FillStatement is handed dtReports, and that same table is
                    ' then bound to the grid.
                    clsDataStore.Access.FillStatement(ws_Query, dtReports)
                    grdReports.DataSource = dtReports
                    wp_HideGridColumn()
                    Exit Sub
                ' Case 4 returns one row per TimesheetDetail line for the projects in strProject.
                ' Each row adds the timesheet date and the names of the employee, project, work,
                ' task and subtask. Every join is LEFT, so a line whose work, task or subtask row
                ' is missing still appears, with those columns blank. The from and to times are
                ' formatted as hours and minutes with ":" between them.
                Case 4
                    lblText.Text = "Timesheet Details"
                    ws_Query = "SELECT Timesheet.tmDate AS [Date]," & _
                                "Emp1.empName AS [Employee], " & _
                                " Project.PMName AS [Project], Work.WMName AS [Work]," & _
                                " Task.tsName AS [Task]," & _
                                "Subtask.stsName AS [Sub Task]," & _
                                ClsFieldParser.FormatTimeField("TimeSheetDetail.TmdFromTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [From Time]," & _
                                ClsFieldParser.FormatTimeField("TimeSheetDetail.TmdToTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [To Time], " & _
                                " tmdNoOfHours AS [No of Hrs Worked], " & _
                                "TimesheetDetail.tmdtNotes as Notes " & _
                                " FROM " & _
                                "((((((TimesheetDetail " & _
                                "LEFT JOIN Timesheet ON TimesheetDetail.tmID=Timesheet.tmID) " & _
                                "LEFT JOIN Project ON TimesheetDetail.pmID = Project.PMID) " & _
                                "LEFT JOIN [Work] ON TimesheetDetail.WMID = Work.WMID) " & _
                                "LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID) " & _
                                "LEFT JOIN Subtask ON TimesheetDetail.stsID = Subtask.stsID) " & _
                                "LEFT JOIN Employee AS Emp1 ON Timesheet.empID = Emp1.empID) " & _
                                "WHERE TimesheetDetail.pmID IN (" & strProject & ") "
                    clsWhere.BaseQuery = ws_Query
                    ' Tag 4 enables the pickers in tvMyReports_AfterSelect, so the user sets these
                    ' dates directly before the report runs.
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        clsWhere.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                    End If
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        clsWhere.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                        clsWhere.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                    End If

                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        clsWhere.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                    End If
                    ws_Query = clsWhere.GetQuery
                    ' ORDER BY has to come after every condition, so it is appended only once
                    ' GetQuery has produced the filtered text. Placing it in the base query would
                    ' leave the date conditions after it.
                    ws_Query &= " Order BY Emp1.empName, Timesheet.tmDate "
                    clsDataStore.Access.FillStatement(ws_Query, dtReports)
                    grdReports.DataSource = dtReports

                    wp_HideGridColumn()
                    Exit Sub
                Case 5
                    ' Case 5 returns one row per date, employee and project. Hours are summed over
                    ' the detail lines, and Cost is that sum times the employee's empCostPerHr, so
                    ' lines of 2, 1.5 and 0.5 hours at 25 per hour give 4 hours and a Cost of 100.
                    ' Task.tsIncludeInwrkHrs is grouped but not selected, so a day whose tasks
                    ' differ in that flag gives two rows for the same project.
                    lblText.Text = "Timesheet Project Summary"

                    ws_Query = " SELECT Timesheet.tmDate AS [Date], Employee.empName AS [Employee Name], " & _
                                " Project.PMName AS [Project],SUM(TimeSheetDetail.tmdNoOfHours) AS [No of Hours Worked], " & _
                                "(SUM(TimeSheetDetail.tmdNoOfHours)* Employee.empCostPerHr) AS Cost " & _
                                " FROM (((TimeSheetDetail " & _
                                " LEFT JOIN Timesheet ON TimeSheetDetail.tmID = Timesheet.tmID) " & _
                                " LEFT JOIN Task ON TimeSheetDetail.tsID = Task.tsID) " & _
                                " LEFT JOIN Employee ON Timesheet.empID = Employee.empId) " & _
                                " LEFT JOIN Project ON Project.PMID = TimesheetDetail.PMID " & _
                                " GROUP BY Timesheet.tmDate,Employee.empName,Project.PMName,TimesheetDetail.pmID, " & _
                                " Employee.empCostPerHr,Employee.empID,Task.tsIncludeInwrkHrs,Project.empID " & _
                                " HAVING Project.empID = " & gl_EmpID & ""
                    ' No BaseQuery is set in this case, and each condition is appended after "
                    ' AND" to the HAVING clause. Such conditions may name only grouped columns,
                    ' and TimesheetDetail.pmID and Timesheet.tmDate are both in the GROUP BY. The
                    ' project comes straight from cboProject. With "<<All>>", no project condition
                    ' is added and only the HAVING on Project.empID limits rows. That also admits
                    ' inactive projects, which strProject leaves out.
                    If cboProject.SelectedValue <> 0 Then
                        clsWhere.Add("TimesheetDetail.pmID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue)
                        strTempQuery = clsWhere.GetQuery
                        ws_Query &= " AND " & strTempQuery
                    End If

                    ' As in the other cases, a picker's Checked flag, not whether the picker is
                    ' enabled, decides whether its date applies.
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        clsWhere.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                        strTempQuery = clsWhere.GetQuery
                        ws_Query &= " AND" & strTempQuery
                    End If

                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        clsWhere.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                        clsWhere.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                        strTempQuery = clsWhere.GetQuery
                        ws_Query &= " AND" & strTempQuery
                    End If

                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        clsWhere.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                        strTempQuery = clsWhere.GetQuery
                        ws_Query &= " AND" & strTempQuery
                    End If

                    ' This case binds the table FillStatement returns and does not call
                    ' wp_HideGridColumn.
                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)
                    Exit Sub

                ' Case 6 has the same shape as case 5 but names the task instead of the project.
                ' TimesheetDetail.pmID and Project.empID are grouped too, so one task on one day
                ' appears once per project. As in case 5, it also appears once per value of
                ' tsIncludeInWrkHrs.
                Case 6
                    lblText.Text = "Timesheet Task Summary"
                    ws_Query = "SELECT Timesheet.tmDate AS [Date], Employee.empName AS [Employee Name], " & _
                                " Task.tsName AS [Task],SUM(TimeSheetDetail.tmdNoOfHours) AS [No of Hours Worked], " & _
                                "(SUM(TimeSheetDetail.tmdNoOfHours) * Employee.empCostPerHr) AS Cost " & _
                                " FROM (((TimesheetDetail  " & _
                                " LEFT JOIN TimeSheet ON Timesheet.tmID = TimeSheetDetail.tmID) LEFT JOIN Employee ON " & _
                                "Timesheet.empID = Employee.empId) " & _
                                " LEFT JOIN Task ON TimeSheetDetail.tsID = Task.tsID) " & _
                                " LEFT JOIN Project ON Project.PMID = TimesheetDetail.PMID " & _
                                " GROUP BY Timesheet.tmDate, Employee.empName, Task.tsName,employee.empID, " & _
                                " Employee.empCostPerHr,Task.TsIncludeInWrkHrs,Project.empID, TimesheetDetail.pmID " & _
                                " HAVING Project.empID = " & gl_EmpID & ""
                    ' These conditions also join the HAVING clause, so they may name only grouped
                    ' columns, as in case 5.
                    If cboProject.SelectedValue <> 0 Then
                        clsWhere.Add("TimesheetDetail.pmID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue)
                        strTempQuery = clsWhere.GetQuery
                        ws_Query &= " AND " & strTempQuery
                    End If

                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        clsWhere.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                        strTempQuery = clsWhere.GetQuery
                        ws_Query &= " AND" & strTempQuery
                    End If

                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        clsWhere.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                        clsWhere.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                        strTempQuery = clsWhere.GetQuery
                        ws_Query &= " AND" & strTempQuery
                    End If

                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        clsWhere.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                        strTempQuery = clsWhere.GetQuery
                        ws_Query &= " AND" & strTempQuery
                    End If

                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)
                    Exit Sub

                ' Case 7 lists forgotten-timesheet requests from two branches. The first covers
                ' employees in EmployeeProject for any project whose Project.empID is gl_EmpID,
                ' and the second covers gl_EmpID's own requests. Neither branch reads strProject
                ' or the date pickers, and tag 7 falls in the Case Else of
                ' tvMyReports_AfterSelect, which disables them. Grid headers come from the first
                ' SELECT, so the second branch's [Modified On] alias never shows.
                Case 7
                    lblText.Text = "Timesheet Forgot Timesheet"
                    ws_Query = "SELECT ftrDate AS [Request Date],ftrTimesheetDate AS [Date], " & _
                                "Employee.empName AS [Employee],ftrReason AS [Reason], " & _
                                "syscName AS [Status],ftrModifiedDate AS[Modified Date] " & _
                                " FROM (ForgotTimesheetRequest " & _
                                "LEFT JOIN syschild ON ForgotTimesheetRequest.ftrStatus_syscID = Syschild.syscID) " & _
                                "LEFT JOIN Employee ON Employee.empID = ForgotTimesheetRequest.empID " & _
                                "WHERE Employee.empID IN " & _
                                " (SELECT DISTINCT EmployeeProject.empID " & _
                                " FROM EmployeeProject LEFT JOIN Project ON Project.PMID = EmployeeProject.PMID " & _
                                " WHERE Project.empID = " & gl_EmpID & ") " & _
                                "UNION ALL " & _
                                " SELECT ftrDate AS [Request Date],ftrTimesheetDate AS [Date], " & _
                                "Employee.empName AS [Employee],ftrReason AS [Reason], " & _
                                "syscName AS [Status],ftrModifiedDate AS[Modified On] " & _
                                "FROM (ForgotTimesheetRequest " & _
                                "LEFT JOIN syschild ON ForgotTimesheetRequest.ftrStatus_syscID = Syschild.syscID) " & _
                                "LEFT JOIN Employee ON Employee.empID = ForgotTimesheetRequest.empID WHERE Employee.empID = " & gl_EmpID
                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)
                    Exit Sub

                Case 8
                    lblText.Text = "Timesheet Last Submitted Timesheet"

                    ' The reference date is gdt_SQLDate written as year, month and day and wrapped
                    ' in quotes. Its text therefore does not depend on the machine's regional date
                    ' format.
                    Dim strToDate As String = Format(gdt_SQLDate, "yyyy-MM-dd")

                    ' Case 8 shows, for each submitter Emp1, the reporting manager Emp2 found
                    ' through empReportingMngr_empID and MAX(stmToDate), the latest period end
                    ' submitted. datediffformat turns the day gap between that date and the
                    ' reference date into [Pending for (no of days)]. Grouping by the two names
                    ' gives one row per pair. The first branch covers employees on gl_EmpID's
                    ' projects, and the second covers gl_EmpID.
                    ws_Query = "SELECT Emp1.empName AS [Employee],emp2.empName AS [Reporting Manager],MAX(stmToDate) AS [Last Submitted]," & _
                                "" & ClsFieldParser.datediffformat(ClsFieldParser.DateInterval.day, "MAX(stmToDate)", "'" & strToDate & "'") & " AS [Pending for (no of days)] " & _
                                " FROM (SubmitTimesheet" & _
                                " LEFT JOIN Employee AS Emp1 ON Emp1.empID = SubmitTimesheet.empID) " & _
                                " LEFT JOIN Employee AS Emp2 ON Emp1.empReportingMngr_empID = emp2.empID " & _
                                " WHERE SubmitTimesheet.empID IN ( " & _
                                " SELECT DISTINCT(EmployeeProject.empID) " & _
                                " FROM EmployeeProject LEFT JOIN Project ON Project.PMID = EmployeeProject.PMID " & _
                                " WHERE Project.empID = " & gl_EmpID & ")" & _
                                " GROUP BY Emp1.empName,emp2.empName " & _
                                " UNION ALL " & _
                                " SELECT Emp1.empName AS [Employee],emp2.empName AS [Reporting Manager],MAX(stmToDate) AS [Last Submitted]," & _
                                "" & ClsFieldParser.datediffformat(ClsFieldParser.DateInterval.day, "MAX(stmToDate)", "'" & strToDate & "'") & " AS [Pending for (no of days)] " & _
                                " FROM (SubmitTimesheet" & _
                                " LEFT JOIN Employee AS emp1 ON Emp1.empID = SubmitTimesheet.empID) " & _
                                " LEFT JOIN Employee AS Emp2 ON Emp1.empReportingMngr_empID = Emp2.empID " & _
                                " WHERE SubmitTimesheet.empID = " & gl_EmpID & " GROUP BY emp1.empName,emp2.empName"
                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)
                    Exit Sub
                ' Case 9 reads the hours and overtime stored on each Timesheet row, not sums of
                ' detail lines. It covers every employee listed in EmployeeProject for a project
                ' in strProject. A timesheet is included whatever project its hours were booked
                ' to, because the project list only picks the employees.
                Case 9
                    lblText.Text = "Timesheet Summary"
                    ws_Query = "SELECT tmDate AS [Date],Emp1.empName AS [Employee], " & _
                                "tmNoOfHours AS [Total Hours Worked],tmOTHours AS " & _
                                "[OT Hours], tmNotes AS [Notes] FROM Timesheet LEFT JOIN Employee " & _
                                "AS Emp1 ON Timesheet.empID = Emp1.empID" & _
                                " WHERE Timesheet.empID IN (SELECT DISTINCT EmployeeProject.empID FROM EmployeeProject" & _
                                " WHERE EmployeeProject.PMID IN (" & strProject & "))"
                    clsWhere.BaseQuery = ws_Query
                    ' Tag 9 is one for which tvMyReports_AfterSelect disables the pickers. These
                    ' tests read Checked, which form load sets to True and AfterSelect never
                    ' changes. The pickers' values therefore still narrow this report, unless they
                    ' were unchecked while another report had them enabled.
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        clsWhere.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                    End If

                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        clsWhere.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                        clsWhere.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                    End If
                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        clsWhere.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                    End If
                    ws_Query = clsWhere.GetQuery
                    ws_Query &= " Order BY Emp1.empName,tmDate "
                    dtReports = clsDataStore.Access.FillStatement(ws_Query)
                    grdReports.DataSource = dtReports
                    wp_HideGridColumn()
                    Exit Sub
                ' Case 7000 gives each employee's daily cost. The inner query A groups detail
                ' lines by date and employee. Time In is the earliest tmdFromTime and Time Out the
                ' latest tmdToTime. [Cost] is hours times empCostPerHr, [OT Cost] is tmOtHours
                ' times empOTCostPerHr, and [Total Cost] is their sum, so 8 hours at 20 and 2
                ' overtime hours at 30 give 160, 60 and 220. The HAVING keeps only task groups
                ' whose tsIncludeInWrkHrs is true.
                Case 7000
                    lblText.Text = "Timesheet Employee Costing"
                    ws_Query = "SELECT DISTINCT tmDate AS [Date],empName AS [Employee]," & _
                               "" & ClsFieldParser.FormatTimeField("FT", ClsFieldParser.TimeFormat.hhmm, ":") & "" & _
                               " AS [Time In]," & _
                               "" & ClsFieldParser.FormatTimeField("TT", ClsFieldParser.TimeFormat.hhmm, ":") & "" & _
                               " AS [Time Out],[Total Hours],[OT Hours],[Cost],[OT Cost],[Total Cost]" & _
                               " FROM " & _
                               "(" & _
                               " SELECT Timesheet.tmDate,Timesheet.empID,Employee.empName,MIN(tmdFromTime) AS FT," & _
                               " MAX(tmdToTime) AS TT,SUM(tmdNoOfHours) AS [Total Hours],tmOtHours AS [OT Hours]," & _
                               " SUM(tmdNoOfHours) * empCostPerHr AS [Cost],tmOtHours * empOTCostPerHr AS [OT Cost]," & _
                               " (SUM(tmdNoOfHours) * empCostPerHr + tmOtHours * empOTCostPerHr) AS [Total Cost]" & _
                               " FROM (((TimesheetDetail " & _
                               " LEFT JOIN Timesheet ON TimesheetDetail.tmID = Timesheet.tmID)" & _
                               " LEFT JOIN Employee ON Timesheet.empID = Employee.empID)" & _
                               " LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID) " & _
                               " LEFT JOIN Project ON Project.PMID = TimesheetDetail.PMID " & _
                               " GROUP BY tmDate,Timesheet.empID,Employee.empName," & _
                               " Task.tsIncludeInWrkHrs,tmOtHours,empCostPerHr,empOtCostPerHr" & _
                               " HAVING Task.tsIncludeInWrkHrs = " & ClsValueParser.BooleanValue(True) & "" & _
                               " AND Timesheet.empID IN (SELECT DISTINCT(EmployeeProject.empID)" & _
                               " FROM EmployeeProject LEFT JOIN Project ON Project.PMID = EmployeeProject.PMID" & _
                               " WHERE Project.empID = " & gl_EmpID & ")) A " & _
                               " WHERE MONTH(tmDate) = Month(" & ClsValueParser.GetdbDate() & ") " & _
                               " UNION ALL " & _
                               "SELECT DISTINCT tmDate AS [Date],empName AS [Employee]," & _
                               "" & ClsFieldParser.FormatTimeField("FT", ClsFieldParser.TimeFormat.hhmm, ":") & "" & _
                               " AS [Time In]," & _
                               "" & ClsFieldParser.FormatTimeField("TT", ClsFieldParser.TimeFormat.hhmm, ":") & "" & _
                               " AS [Time Out],[Total Hours],[OT Hours],[Cost],[OT Cost],[Total Cost]" & _
                               " FROM " & _
                               "(" & _
                               " SELECT Timesheet.tmDate,Timesheet.empID,Employee.empName,MIN(tmdFromTime) AS FT," & _
                               " MAX(tmdToTime) AS TT,SUM(tmdNoOfHours) AS [Total Hours],tmOTHours AS [OT Hours]," & _
                               " SUM(tmdNoOfHours) * empCostPerHr AS [Cost],tmOtHours * empOTCostPerHr AS [OT Cost]," & _
                               " (SUM(tmdNoOfHours) * empCostPerHr + tmOtHours * empOTCostPerHr) AS [Total Cost]" & _
                               " FROM ((TimesheetDetail " & _
                               " LEFT JOIN Timesheet ON TimesheetDetail.tmID = Timesheet.tmID)" & _
                               " LEFT JOIN Employee ON Timesheet.empID = Employee.empID)" & _
                               " LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID " & _
                               " GROUP BY tmDate,Timesheet.empID,Employee.empName," & _
                               " Task.tsIncludeInWrkHrs,Employee.empID,tmOTHours,empCostPerHr,empOTCostPerhr" & _
                               " HAVING Task.tsIncludeInWrkHrs = " & ClsValueParser.BooleanValue(True) & "" & _
                               " AND Employee.empID = " & gl_EmpID
                    ' The second branch's text stops inside its derived table, after the HAVING on
                    ' gl_EmpID. Each of the four tests below appends its date conditions and then
                    ' the ") A " that closes the table. Every combination of the two Checked flags
                    ' meets exactly one test, so the table is closed once. The dates reach only
                    ' the second branch, and the first stays limited by its WHERE on the current
                    ' month.
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        clsWhere.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                        strTempQuery = clsWhere.GetQuery
                        ' tmDate is a GROUP BY column of this branch, so it may appear in the
                        ' HAVING that these conditions extend.
                        ws_Query &= " AND" & strTempQuery & ") A "
                    End If

                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        clsWhere.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                        clsWhere.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                        strTempQuery = clsWhere.GetQuery
                        ws_Query &= " AND" & strTempQuery & ") A "
                    End If

                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        clsWhere.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                        strTempQuery = clsWhere.GetQuery
                        ws_Query &= " AND" & strTempQuery & ") A "
                    End If
                    ' Even with no date filter the derived table must be closed, or the SQL would
                    ' end with an open parenthesis.
                    If dtpFromDate.Checked = False And dtpToDate.Checked = False Then
                        ws_Query &= ") A "
                    End If

                    ' This case has no Exit Sub. Control leaves the Select Case and reaches the
                    ' end of the method just the same.
                    clsDataStore.Access.FillStatement(ws_Query, dtReports)
                    grdReports.DataSource = dtReports
                    wp_HideGridColumn()
                ' Case 11 runs the same cost query as 7000 on both branches, but without picker
                ' dates. Each branch has the same WHERE on MONTH(tmDate), built from the
                ' database's current date with a one-month offset, so both halves cover the same
                ' month. Tag 11 is not among the tags that enable the pickers.
                Case 11
                    lblText.Text = "Employee Costing - Last Month"
                    ws_Query = "SELECT DISTINCT tmDate AS [Date],empName AS [Employee]," & _
                                "" & ClsFieldParser.FormatTimeField("FT", ClsFieldParser.TimeFormat.hhmm, ":") & "" & _
                                " AS [Time In]," & _
                                "" & ClsFieldParser.FormatTimeField("TT", ClsFieldParser.TimeFormat.hhmm, ":") & "" & _
                                " AS [Time Out],[Total Hours],[OT Hours],[Cost],[OT Cost],[Total Cost]" & _
                                " FROM " & _
                                "(" & _
                                " SELECT Timesheet.tmDate,Timesheet.empID,Employee.empName,MIN(tmdFromTime) AS FT," & _
                                " MAX(tmdToTime) AS TT,SUM(tmdNoOfHours) AS [Total Hours],tmOtHours AS [OT Hours]," & _
                                " SUM(tmdNoOfHours) * empCostPerHr AS [Cost],tmOtHours * empOTCostPerHr AS [OT Cost]," & _
                                " (SUM(tmdNoOfHours) * empCostPerHr + tmOtHours * empOTCostPerHr) AS [Total Cost]" & _
                                " FROM (((TimesheetDetail " & _
                                " LEFT JOIN Timesheet ON TimesheetDetail.tmID = Timesheet.tmID)" & _
                                " LEFT JOIN Employee ON Timesheet.empID = Employee.empID)" & _
                                " LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID) " & _
                                " LEFT JOIN Project ON Project.PMID = TimesheetDetail.PMID " & _
                                " GROUP BY tmDate,Timesheet.empID,Employee.empName," & _
                                " Task.tsIncludeInWrkHrs,tmOtHours,empCostPerHr,empOtCostPerHr" & _
                                " HAVING Task.tsIncludeInWrkHrs = " & ClsValueParser.BooleanValue(True) & "" & _
                                " AND Timesheet.empID IN (SELECT DISTINCT(EmployeeProject.empID)" & _
                                " FROM EmployeeProject LEFT JOIN Project ON Project.PMID = EmployeeProject.PMID" & _
                                " WHERE Project.empID = " & gl_EmpID & ")) A" & _
                                " WHERE MONTH(tmDate) = " & ClsFieldParser.DbDatePart(ClsFieldParser.DateInterval.month, ClsFieldParser.DbDateAdd(ClsFieldParser.DateInterval.month, -1, ClsValueParser.GetdbDate())) & "" & _
                                " UNION ALL " & _
                                "SELECT DISTINCT tmDate AS [Date],empName AS [Employee]," & _
                                "" & ClsFieldParser.FormatTimeField("FT", ClsFieldParser.TimeFormat.hhmm, ":") & "" & _
                                " AS [Time In]," & _
                                "" & ClsFieldParser.FormatTimeField("TT", ClsFieldParser.TimeFormat.hhmm, ":") & "" & _
                                " AS [Time Out],[Total Hours],[OT Hours],[Cost],[OT Cost],[Total Cost]" & _
                                " FROM " & _
                                "(" & _
                                " SELECT Timesheet.tmDate,Timesheet.empID,Employee.empName,MIN(tmdFromTime) AS FT," & _
                                " MAX(tmdToTime) AS TT,SUM(tmdNoOfHours) AS [Total Hours],tmOtHours AS [OT Hours]," & _
                                " SUM(tmdNoOfHours) * empCostPerHr AS [Cost],tmOtHours * empOTCostPerHr AS [OT Cost]," & _
                                " (SUM(tmdNoOfHours) * empCostPerHr + tmOtHours * empOTCostPerHr) AS [Total Cost]" & _
                                " FROM ((TimesheetDetail " & _
                                " LEFT JOIN Timesheet ON TimesheetDetail.tmID = Timesheet.tmID)" & _
                                " LEFT JOIN Employee ON Timesheet.empID = Employee.empID)" & _
                                " LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID " & _
                                " GROUP BY tmDate,Timesheet.empID,Employee.empName," & _
                                " Task.tsIncludeInWrkHrs,Employee.empID,tmOtHours,empCostPerHr,empOtCostPerHr " & _
                                " HAVING Task.tsIncludeInWrkHrs = " & ClsValueParser.BooleanValue(True) & "" & _
                                " AND Timesheet.empID = " & gl_EmpID & ") A" & _
                                " WHERE MONTH(tmDate) = " & ClsFieldParser.DbDatePart(ClsFieldParser.DateInterval.month, ClsFieldParser.DbDateAdd(ClsFieldParser.DateInterval.month, -1, ClsValueParser.GetdbDate())) & ""

                    ' Like case 7000, this case ends without Exit Sub and falls out of the Select
                    ' Case.
                    clsDataStore.Access.FillStatement(ws_Query, dtReports)
                    grdReports.DataSource = dtReports
                    wp_HideGridColumn()
                ' Case 12 is the 7000 query with no month or date condition, so every day on
                ' record for those employees appears. The second branch is closed with ") A " at
                ' its end because no conditions are appended after it.
                Case 12
                    lblText.Text = "Employee Costing - All Month"
                    ws_Query = "SELECT DISTINCT tmDate AS [Date],empName AS [Employee]," & _
                               "" & ClsFieldParser.FormatTimeField("FT", ClsFieldParser.TimeFormat.hhmm, ":") & "" & _
                               " AS [Time In]," & _
                               "" & ClsFieldParser.FormatTimeField("TT", ClsFieldParser.TimeFormat.hhmm, ":") & "" & _
                               " AS [Time Out],[Total Hours],[OT Hours],[Cost],[OT Cost],[Total Cost]" & _
                               " FROM " & _
                               "(" & _
                               " SELECT Timesheet.tmDate,Timesheet.empID,Employee.empName,MIN(tmdFromTime) AS FT," & _
                               " MAX(tmdToTime) AS TT,SUM(tmdNoOfHours) AS [Total Hours],tmOtHours AS [OT Hours]," & _
                               " SUM(tmdNoOfHours) * empCostPerHr AS [Cost],tmOtHours * empOTCostPerHr AS [OT Cost]," & _
                               " (SUM(tmdNoOfHours) * empCostPerHr + tmOtHours * empOTCostPerHr) AS [Total Cost]" & _
                               " FROM (((TimesheetDetail " & _
                               " LEFT JOIN Timesheet ON TimesheetDetail.tmID = Timesheet.tmID)" & _
                               " LEFT JOIN Employee ON Timesheet.empID = Employee.empID)" & _
                               " LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID) " & _
                               " LEFT JOIN Project ON Project.PMID = TimesheetDetail.PMID " & _
                               " GROUP BY tmDate,Timesheet.empID,Employee.empName," & _
                               " Task.tsIncludeInWrkHrs,tmOtHours,empCostPerHr,empOtCostPerHr" & _
                               " HAVING Task.tsIncludeInWrkHrs = " & ClsValueParser.BooleanValue(True) & "" & _
                               " AND Timesheet.empID IN (SELECT DISTINCT(EmployeeProject.empID)" & _
                               " FROM EmployeeProject LEFT JOIN Project ON Project.PMID = EmployeeProject.PMID" & _
                               " WHERE Project.empID = " & gl_EmpID & ")) A " & _
                              " UNION ALL " & _
                              "SELECT DISTINCT tmDate AS [Date],empName AS [Employee]," & _
                              "" & ClsFieldParser.FormatTimeField("FT", ClsFieldParser.TimeFormat.hhmm, ":") & "" & _
                              " AS [Time In]," & _
                              "" & ClsFieldParser.FormatTimeField("TT", ClsFieldParser.TimeFormat.hhmm, ":") & "" & _
                              " AS [Time Out],[Total Hours],[OT Hours],[Cost],[OT Cost],[Total Cost]" & _
                              " FROM " & _
                              "(" & _
                              " SELECT Timesheet.tmDate,Timesheet.empID,Employee.empName,MIN(tmdFromTime) AS FT," & _
                              " MAX(tmdToTime) AS TT,SUM(tmdNoOfHours) AS [Total Hours],tmOTHours AS [OT Hours]," & _
                              " SUM(tmdNoOfHours) * empCostPerHr AS [Cost],tmOtHours * empOTCostPerHr AS [OT Cost]," & _
                              " (SUM(tmdNoOfHours) * empCostPerHr + tmOtHours * empOTCostPerHr) AS [Total Cost]" & _
                              " FROM ((TimesheetDetail " & _
                              " LEFT JOIN Timesheet ON TimesheetDetail.tmID = Timesheet.tmID)" & _
                              " LEFT JOIN Employee ON Timesheet.empID = Employee.empID)" & _
                              " LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID " & _
                              " GROUP BY tmDate,Timesheet.empID,Employee.empName," & _
                              " Task.tsIncludeInWrkHrs,Employee.empID,tmOTHours,empCostPerHr,empOTCostPerhr" & _
                              " HAVING Task.tsIncludeInWrkHrs = " & ClsValueParser.BooleanValue(True) & "" & _
                              " AND Employee.empID = " & gl_EmpID & ") A "

                    clsDataStore.Access.FillStatement(ws_Query, dtReports)
                    grdReports.DataSource = dtReports
                    wp_HideGridColumn()
                    Exit Sub
                ' Case 21 lists leave days from two branches. The first takes Timesheet rows with
                ' a lvID, names the leave through Timesheet.lvID and shows tmlvNotes. The second
                ' takes rows with a rlID, names the leave through the linked RequestLeave and
                ' shows rlNotes. Both give each row the text '1' as [No of Days] and keep
                ' lvType_syscID, which the loop after the fill reads. Employees are chosen through
                ' EmployeeProject for the projects in strProject.
                Case 21
                    lblText.Text = "Leave Details"
                    ws_Query = "SELECT Timesheet.tmDate AS [Date],Employee.empName AS [Employee]," & _
                                " Leave.lvName AS [Leave], '1' AS [No of Days], sysChild.syscName AS [Status]," & _
                                "lvType_syscID,tmlvNotes as [Notes] " & _
                                " FROM (((Timesheet  " & _
                                " LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID)  " & _
                                " LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID) " & _
                                " LEFT JOIN sysChild ON RequestLeave.rlStatus_syscID = sysChild.syscID)  " & _
                                " LEFT JOIN Employee ON Timesheet.empID = Employee.empID " & _
                                " WHERE Timesheet.lvID <> 0 " & _
                                " AND Timesheet.empID IN (SELECT DISTINCT EmployeeProject.empID FROM EmployeeProject" & _
                                " WHERE EmployeeProject.PMID IN (" & strProject & "))"
                    ' Each SELECT of the union needs its own date conditions, so the first branch
                    ' is finished through the builder before the second branch's text is set as
                    ' the new BaseQuery.
                    clsWhere.BaseQuery = ws_Query

                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        clsWhere.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                    End If

                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        clsWhere.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                        clsWhere.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                    End If

                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        clsWhere.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                    End If
                    ws_Query = clsWhere.GetQuery
                    ' The text begins with " UNION ALL ", so it can be appended directly to the
                    ' finished first branch.
                    strTempQuery = " UNION ALL " & _
                               "SELECT Timesheet.tmDate AS [Date],Employee.empName AS [Employee], " & _
                               "Leave.lvName AS [Leave],'1' AS [No of Days], " & _
                               "SysChild.syscName AS [Status],lvType_syscID,rlNotes as [Notes]" & _
                               " FROM (((Timesheet" & _
                               " LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID) " & _
                               " LEFT JOIN Leave ON RequestLeave.lvID = Leave.lvID)" & _
                               " LEFT JOIN syschild ON RequestLeave.rlStatus_syscID = Syschild.syscID)" & _
                               " LEFT JOIN Employee ON Timesheet.empID = Employee.empID" & _
                               " WHERE Timesheet.rlID <> 0" & _
                               " AND Timesheet.empID IN (SELECT DISTINCT EmployeeProject.empID FROM EmployeeProject" & _
                               " WHERE EmployeeProject.PMID IN (" & strProject & "))"
                    clsWhere.BaseQuery = strTempQuery
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        clsWhere.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                    End If

                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        clsWhere.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                        clsWhere.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                    End If
                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        clsWhere.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                    End If
                    strTempQuery = clsWhere.GetQuery
                    ' The ORDER BY sits after the second branch, so it sorts the whole union by
                    ' the output names Employee and Date taken from the first SELECT.
                    ws_Query &= strTempQuery & " ORDER BY Employee,Date "

                    clsDataStore.Access.FillStatement(ws_Query, dtLeaveGrid)

                    ' Rows whose lvType_syscID equals eSysChild.HalfDay get "0.5" instead of "1".
                    ' A null type keeps "1". The value stays text, like the '1' literal the column
                    ' was created from.
                    For Each drow In dtLeaveGrid.Rows
                        If Not IsDBNull(drow("lvType_syscID")) Then
                            If drow("lvType_syscID") = eSysChild.HalfDay Then
                                drow("No of Days") = "0.5"
                            End If
                        End If
                    Next
                    grdReports.DataSource = dtLeaveGrid
                    wp_HideGridColumn()
                    Exit Sub
                ' Case 22 returns one row per EmployeeLeave entry for the projects in strProject.
                ' [Leave Taken] and [Outstanding] are placeholders that the loop below fills. They
                ' are written as 0.01 so the columns come back as a fractional type able to hold
                ' values such as 6.5. lvID and empID are selected for the loop's count queries.
                Case 22
                    lblText.Text = "Leave Summary"
                    ws_Query = " SELECT Employee.empLeaveEffectiveDate AS [Effective Date],Employee.empName AS [Employee],Leave.lvName AS [Leave]," & _
                                " EmployeeLeave.lvID,EmployeeLeave.elvDays AS [Total Leave],0.01 AS [Leave Taken], " & _
                                " 0.01 AS [Outstanding],Employee.empID" & _
                                " FROM (EmployeeLeave " & _
                                " LEFT JOIN Leave ON EmployeeLeave.lvID = Leave.lvID)" & _
                                " LEFT JOIN Employee ON EmployeeLeave.empID = Employee.empID" & _
                                " WHERE " & _
                                " EmployeeLeave.pmID IN (" & strProject & ") ORDER BY empName,Employee.empLeaveEffectiveDate"
                    clsDataStore.Access.FillStatement(ws_Query, dtLeaveGrid)
                    ' For each row, three counts are added, none limited by project or date. The
                    ' first counts timesheets linked to a leave request of this type, and the
                    ' second counts full-day entries of this type stored on timesheets. The third
                    ' counts half-day entries, each worth half a day. With 2 requested, 3 full-day
                    ' and 3 half-day entries, Leave Taken is 2 + 3 + 1.5 = 6.5.
                    For Each drow In dtLeaveGrid.Rows
                        tempWS_Query = "SELECT COUNT(Timesheet.rlID) FROM Timesheet " & _
                                    " LEFT JOIN RequestLeave ON RequestLeave.rlID = Timesheet.rlID " & _
                                    " WHERE RequestLeave.lvID = " & drow("lvID") & "" & _
                                    " AND Timesheet.empID = " & drow("empID") & ""
                        ' IIf evaluates every argument, so each count query here runs twice. A
                        ' DBNull result becomes 0, and any other result is kept. Every timesheet
                        ' linked to a request counts as one whole day, whatever its lvType_syscID.
                        Dim decQty1 As Double = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(tempWS_Query)), 0, clsDataStore.Access.GetSingleValue(tempWS_Query)) ' To sum up the Leave Taken 

                        tempWS_Query = "SELECT COUNT(lvID) FROM Timesheet WHERE empID = " & drow("empID") & "" & _
                                      " AND lvID = " & drow("lvID") & " AND lvType_syscID <> " & eSysChild.HalfDay

                        decQty1 += IIf(IsDBNull(clsDataStore.Access.GetSingleValue(tempWS_Query)), 0, clsDataStore.Access.GetSingleValue(tempWS_Query)) ' To sum up the Leave Taken 

                        tempWS_Query = "SELECT COUNT(lvID) FROM Timesheet WHERE empID = " & drow("empID") & "" & _
                                       " AND lvID = " & drow("lvID") & " AND lvType_syscID = " & eSysChild.HalfDay
                        Dim decQty2 As Double = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(tempWS_Query)), 0, clsDataStore.Access.GetSingleValue(tempWS_Query)) 'To sum up the half-day leave count)
                        ' Halving and then rounding to two places turns 3 half-day entries into
                        ' 1.5.
                        decQty2 = Math.Round(decQty2 / 2, 2)
                        decQty1 += decQty2
                        drow("Leave Taken") = decQty1
                        ' Outstanding is Total Leave minus the leave taken, so 10 allowed and 6.5
                        ' taken leave 3.5. The value goes negative when more was taken than
                        ' allowed.
                        drow("Outstanding") = drow("Total Leave") - decQty1
                    Next
                    grdReports.DataSource = dtLeaveGrid
                    wp_HideGridColumn()
                    Exit Sub
                ' Case 31 lists holidays from every active Holiday list, sorted by date, with no
                ' dependence on project, dates or gl_EmpID. Because of the LEFT JOIN, an active
                ' list with no HolidayList rows still gives one row, with blank date and name.
                Case 31
                    lblText.Text = "Holiday List"
                    ws_Query = "SELECT Holiday.hlName AS [Holiday List Name],HolidayList.hllDate AS [Date], " & _
                            "HolidayList.hllName AS [Name],HolidayList.hllNotes AS [Description] FROM Holiday LEFT JOIN HolidayList " & _
                            "ON Holiday.hlID = HolidayList.hlID Where hlIsActive = " & ClsValueParser.BooleanValue(True) & " " & _
                            " ORDER BY hllDate"
                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)
                    Exit Sub
                ' Case 41 lists every project whose empID is gl_EmpID, active or not. The project
                ' combo, by contrast, holds only active ones.
                Case 41
                    lblText.Text = "Master Project"
                    ws_Query = "SELECT PMName AS [Project],PMStartDate AS [Start Date],PMEndDate AS [End Date], " & _
                               " PMDescription AS [Description],PMNotes AS [Notes] FROM Project" & _
                               " WHERE empID = " & gl_EmpID & " ORDER BY PMName"
                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)
                    Exit Sub
                ' Case 42 lists work items on projects whose Project.empID is gl_EmpID, with the
                ' work type named from usrChild through WMType_usrcID. The WHERE on a LEFT JOINed
                ' Project column drops work items that match no project.
                Case 42
                    lblText.Text = "Master Work"
                    ws_Query = "SELECT Work.WMName AS [Work],Work.WMDescription AS [Description]," & _
                               " Project.PMName AS [Project], usrChild.usrcName AS [Work Type] FROM ([Work]" & _
                               " LEFT JOIN Project ON Work.PMID = Project.PMID) " & _
                               " LEFT JOIN usrChild ON Work.WMType_usrcID = usrchild.usrcID " & _
                               " WHERE Project.empID = " & gl_EmpID
                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)
                    Exit Sub
                ' Case 43 lists employees assigned through EmployeeProject to any of gl_EmpID's
                ' projects. DISTINCT applies to the whole row, and every selected column belongs
                ' to the employee, so someone on several such projects is listed once. Column
                ' hiding goes through wp_HideGridColumnQueries with this tag, not
                ' wp_HideGridColumn.
                Case 43
                    lblText.Text = "Master Employee"
                    ws_Query = "SELECT DISTINCT(EmployeeProject.empID),Employee.empName AS [Name], empAddress AS [Address]," & _
                                " empMobileNo AS [Mobile No], empEmail AS [Email ID], empLoginID AS [Login Name]," & _
                                " empIsActive As [IsActive] FROM (EmployeeProject " & _
                                " LEFT JOIN Employee ON Employee.empID = EmployeeProject.empID)" & _
                                " LEFT JOIN Project ON Project.PMID = EmployeeProject.PMID " & _
                                " WHERE Project.empID = " & gl_EmpID
                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)
                    wp_HideGridColumnQueries(43)
                    Exit Sub
                ' Case 51 returns one row per expense, with its status name from sysChild. The
                ' first branch covers employees on gl_EmpID's projects. Its text ends inside the
                ' IN ( subquery, which stays open until the ")" appended after the date
                ' conditions.
                Case 51
                    lblText.Text = "Expense Summary"
                    ws_Query = "SELECT expDate AS [Date],empName AS [Employee],Project.PMName AS [Project], Work.WMName AS [Work]," & _
                              "Task.tsName AS [Task],Subtask.stsName AS [Subtask], syscName AS [Status]," & _
                              " expTotalAmount AS [Total Amount],expDescription AS [Notes] " & _
                              " FROM (((((Expense " & _
                              " LEFT JOIN Employee ON Expense.empID = Employee.empID)" & _
                              " LEFT JOIN Project ON Expense.PMID = Project.PMID)" & _
                              " LEFT JOIN [Work] ON Expense.WMID = Work.WMID)" & _
                              " LEFT JOIN Task ON Expense.tsID = Task.tsID)" & _
                              " LEFT JOIN Subtask ON Expense.stsID = subtask.stsID)" & _
                              " LEFT JOIN sysChild ON Expense.expStatus_syscID = sysChild.syscID " & _
                              " WHERE Employee.empID IN (" & _
                              " SELECT DISTINCT EmployeeProject.empID " & _
                              " FROM EmployeeProject LEFT JOIN Project ON Project.PMID = EmployeeProject.PMID " & _
                              " WHERE Project.empID = " & gl_EmpID
                    ' The subquery's parenthesis is still open, so the project condition and the
                    ' date conditions below are written inside it, and Expense.PMID there refers
                    ' to the outer Expense row. A chosen project gives Expense.PMID equal to that
                    ' ID. "<<All>>" gives the strProject list of active projects.
                    If cboProject.SelectedValue <> 0 Then
                        clsWhere.Add("Expense.PMID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue)
                        strTempQuery = clsWhere.GetQuery
                        ws_Query &= " AND " & strTempQuery
                    Else
                        ws_Query &= " and Expense.PMID IN (" & strProject & ") "
                    End If

                    clsWhere.BaseQuery = ws_Query
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        clsWhere.Add("expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                    End If

                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        clsWhere.Add("expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                        clsWhere.Add("expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                    End If

                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        clsWhere.Add("expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                    End If
                    ws_Query = clsWhere.GetQuery
                    ' This closes the IN subquery from the base text, after every condition that
                    ' has to sit inside it.
                    ws_Query &= ")"

                    ' A fresh builder for the second branch keeps the first branch's conditions
                    ' from being carried into it.
                    clsWhere = Nothing
                    clsWhere = New ClsConditionBuilder

                    ' The second branch holds gl_EmpID's own expenses under the same project and
                    ' date rules. It has no subquery, so its conditions extend its own WHERE.
                    strTempQuery = " UNION ALL " & _
                           " SELECT expDate AS [Date],empName AS [Employee],Project.PMName AS [Project], Work.WMName AS [Work]," & _
                           "Task.tsName AS [Task],Subtask.stsName AS [Subtask], syscName AS [Status]," & _
                           " expTotalAmount AS [Total Amount],expDescription AS [Notes] " & _
                           " FROM (((((Expense " & _
                           " LEFT JOIN Employee ON Expense.empID = Employee.empID)" & _
                           " LEFT JOIN Project ON Expense.PMID = Project.PMID)" & _
                           " LEFT JOIN [Work] ON Expense.WMID = Work.WMID)" & _
                           " LEFT JOIN Task ON Expense.tsID = Task.tsID)" & _
                           " LEFT JOIN Subtask ON Expense.stsID = subtask.stsID)" & _
                           " LEFT JOIN sysChild ON Expense.expStatus_syscID = sysChild.syscID " & _
                           " WHERE Employee.empID = " & gl_EmpID
                    Dim strCon As String = ""
                    Dim strPMCondition As String
                    If cboProject.SelectedValue <> 0 Then
                        clsWhere.Add("Expense.PMID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue)
                        strPMCondition = clsWhere.GetQuery
                        strTempQuery &= " AND " & strPMCondition
                    Else
                        strTempQuery &= " and Expense.PMID IN (" & strProject & ") "

                    End If

                    clsWhere.BaseQuery = strTempQuery
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        clsWhere.Add("expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                    End If

                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        clsWhere.Add("expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                        clsWhere.Add("expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                    End If

                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        clsWhere.Add("expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                    End If
                    strTempQuery = clsWhere.GetQuery

                    ' The ORDER BY uses the union's output names and sorts rows from both branches
                    ' together.
                    ws_Query &= strTempQuery & " Order By Employee,Date"

                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)
                    wp_HideGridColumn()
                    Exit Sub
                ' Case 52 has the same two-branch shape as case 51, but returns one row per
                ' ExpenseDetail line, with the line's expense type from usrChild. ExpenseDetail is
                ' LEFT JOINed, so an expense with no detail lines still gives one row with blank
                ' amount, type and description.
                Case 52
                    lblText.Text = "Expense Details"
                    ws_Query = "SELECT expDate AS [Date],empName AS [Employee],Project.PMName AS [Project], Work.WMName AS [Work]," & _
                               "Task.tsName AS [Task],Subtask.stsName AS [Sub Task], usrcName AS [Expense Type]," & _
                               "exdAmount AS [Amount], exdDescription AS [Description],expDescription AS [Notes] FROM ((((((Expense " & _
                               " LEFT JOIN ExpenseDetail ON Expense.expID = ExpenseDetail.expID)" & _
                               " LEFT JOIN usrChild ON ExpenseDetail.exdType_usrcID = usrChild.usrcID)" & _
                               " LEFT JOIN Employee ON Expense.empID = Employee.empID)" & _
                               " LEFT JOIN Project ON Expense.PMID = Project.PMID)" & _
                               " LEFT JOIN [Work] ON Expense.WMID = Work.WMID)" & _
                               " LEFT JOIN Task ON Expense.tsID = Task.tsID)" & _
                               " LEFT JOIN Subtask ON Expense.stsID = Subtask.stsID " & _
                               " WHERE Employee.empID IN (" & _
                               " SELECT DISTINCT EmployeeProject.empID " & _
                               " FROM EmployeeProject LEFT JOIN Project ON Project.PMID = EmployeeProject.PMID " & _
                               " WHERE Project.empID = " & gl_EmpID

                    ' As in case 51, the subquery's parenthesis is still open here. These
                    ' conditions go inside it, and Expense.PMID refers to the outer Expense row.
                    If cboProject.SelectedValue <> 0 Then
                        clsWhere.Add("Expense.PMID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue)
                        strTempQuery = clsWhere.GetQuery
                        ws_Query &= " AND " & strTempQuery
                    Else
                        ws_Query &= " and Expense.PMID IN (" & strProject & ") "
                    End If

                    clsWhere.BaseQuery = ws_Query
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        clsWhere.Add("expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                    End If

                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        clsWhere.Add("expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                        clsWhere.Add("expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                    End If

                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        clsWhere.Add("expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                    End If
                    ws_Query = clsWhere.GetQuery
                    ' This closes the IN subquery once its project and date conditions are in
                    ' place.
                    ws_Query &= ")"

                    strTempQuery = " UNION ALL SELECT expDate AS [Date],empName AS [Employee],Project.PMName AS [Project], Work.WMName AS [Work]," & _
                     "Task.tsName AS [Task],Subtask.stsName AS [Sub Task], usrcName AS [Expense Type]," & _
                     "exdAmount AS [Amount], exdDescription AS [Description],expDescription AS [Notes] FROM ((((((Expense " & _
                     " LEFT JOIN ExpenseDetail ON Expense.expID = ExpenseDetail.expID)" & _
                     " LEFT JOIN usrChild ON ExpenseDetail.exdType_usrcID = usrChild.usrcID)" & _
                     " LEFT JOIN Employee ON Expense.empID = Employee.empID)" & _
                     " LEFT JOIN Project ON Expense.PMID = Project.PMID)" & _
                     " LEFT JOIN [Work] ON Expense.WMID = Work.WMID)" & _
                     " LEFT JOIN Task ON Expense.tsID = Task.tsID)" & _
                     " LEFT JOIN Subtask ON Expense.stsID = Subtask.stsID " & _
                     " WHERE Employee.empID = " & gl_EmpID
                    ' The new builder is created only after the first branch's text has been
                    ' taken, so neither branch sees the other's conditions.
                    clsWhere = Nothing
                    clsWhere = New ClsConditionBuilder
                    Dim strCondition As String = ""
                    Dim strPMCondition As String
                    If cboProject.SelectedValue <> 0 Then
                        clsWhere.Add("Expense.PMID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue)
                        strPMCondition = clsWhere.GetQuery
                        strTempQuery &= " AND " & strPMCondition
                    Else
                        strTempQuery &= " and Expense.PMID IN (" & strProject & ") "
                    End If

                    clsWhere.BaseQuery = strTempQuery
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        clsWhere.Add("expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                    End If

                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        clsWhere.Add("expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                        clsWhere.Add("expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                    End If

                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        clsWhere.Add("expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                    End If
                    strTempQuery = clsWhere.GetQuery
                    ws_Query &= strTempQuery & " Order By Employee,Date"
                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)
                    wp_HideGridColumn()
                    Exit Sub

                ' Case 61 compares estimates with actuals per project. Derived table A unions
                ' timesheet rows, one per project and hourly rate, where Actual Cost is hours
                ' times rate, with expense rows, where Actual Cost is the expense total and hours
                ' are 0. The outer query sums both per project, so 10 hours at 20, 5 hours at 40
                ' and 150 in expenses give 550 and 15 hours. Only timesheet tasks with
                ' tsIncludeInWrkHrs true count.
                Case 61
                    lblText.Text = "Project Estimated Vs Actual"

                    ' HAVING Project IS NOT NULL drops rows from either branch that matched no
                    ' project. The estimates are grouped, so each project's single values pass
                    ' through unchanged.
                    Dim dtReports1 As New DataTable
                    'Combines Timesheet cost with Expense Cost.
                    ws_Query = " SELECT Project,PMID,[Estimated Cost] , SUM([Actual Cost]) AS [Actual Cost] ," & _
                               "[Estimated Hours], SUM([Actual Hours]) AS [Actual Hours] FROM " & _
                               " ( " & _
                               " SELECT Project.PMName AS [Project],Project.PMID,PMEstimatedCost AS [Estimated Cost]," & _
                               " SUM(tmdNoOfHours) * empCostPerHr AS [Actual Cost], PMEstimatedHours AS [Estimated Hours]," & _
                               "SUM(tmdNoOfHours) AS [Actual Hours] FROM (((Timesheet " & _
                               " LEFT JOIN TimesheetDetail ON Timesheet.tmID = TimesheetDetail.tmID)" & _
                               " LEFT JOIN Employee ON Employee.empID = Timesheet.empID)" & _
                               " LEFT JOIN Project ON Project.PMID = TimesheetDetail.PMID)" & _
                               " LEFT JOIN Task ON Task.tsID = TimesheetDetail.tsID " & _
                               " WHERE Project.empID = " & gl_EmpID & "" & _
                               " AND Task.tsIncludeInWrkHrs = " & ClsValueParser.BooleanValue(True) & "" & _
                               " GROUP BY Project.PMName,Project.PMID,empCostPerHr,PMEstimatedCost,PMEstimatedHours " & _
                               " UNION ALL " & _
                               " SELECT Project.PMName AS [Project],Project.PMID,PMEstimatedCost AS [Estimated Cost]," & _
                               " SUM(expTotalAmount) AS [Actual Cost],PMEstimatedHours AS [Estimated Hours]," & _
                               " 0 AS [Actual Hours]" & _
                               " FROM (Expense " & _
                               " LEFT JOIN Project ON Project.PMID = Expense.PMID) " & _
                               " LEFT JOIN Employee AS Emp2 ON Emp2.empID = Project.empID" & _
                               " WHERE Project.empID = " & gl_EmpID & "" & _
                               " GROUP BY Project.PMName,Project.PMID,Emp2.empName,PMEstimatedCost,PMEstimatedHours) A" & _
                               " GROUP BY Project,PMID,[Estimated Cost],[Estimated Hours]" & _
                               " HAVING Project IS NOT NULL"
                    ' No project or date condition applies to this case. Tag 61 is not one for
                    ' which tvMyReports_AfterSelect enables the filters.
                    clsDataStore.Access.FillStatement(ws_Query, dtProjectCost)
                    grdReports.DataSource = dtProjectCost
                    wp_HideGridColumn()
                    Exit Sub

                ' Case 62 gives hour and cost totals per project, work, task, subtask and employee
                ' for the projects in strProject, with the designation from usrChild. Cost is the
                ' group's summed hours times the employee's rate, so 12 hours at 30 give 360. No
                ' date condition is added, and tag 62 keeps the pickers disabled.
                Case 62
                    lblText.Text = "Project Summary"
                    ws_Query = "SELECT  Project.PMName AS [Project], Work.WMName AS [Work]," & _
                              " Task.tsName AS [Task],Subtask.stsName AS [Sub Task], Emp1.empName AS [Employee]," & _
                              "UC.usrcName AS [Designation], SUM(tmdNoOfHours) AS [No of Hrs Worked]," & _
                              "SUM(tmdNoOfHours) * Emp1.empCostPerHr AS [Total Cost]" & _
                              " FROM ((((((TimesheetDetail" & _
                              " LEFT JOIN Timesheet ON TimesheetDetail.tmID=Timesheet.tmID)" & _
                              " LEFT JOIN Project ON Project.PMID=TimesheetDetail.pmID)" & _
                              " LEFT JOIN [Work] ON TimesheetDetail.WMID = Work.WMID)" & _
                              " LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID)" & _
                              " LEFT JOIN Subtask ON TimesheetDetail.stsID = Subtask.stsID)" & _
                              " LEFT JOIN Employee AS Emp1 ON Timesheet.empID = Emp1.empID)" & _
                              " LEFT JOIN UsrChild AS UC ON Emp1.empDesig_usrcID=UC.usrcID " & _
                              " WHERE TimeSheetDetail.pmID IN (" & strProject & ")" & _
                              " GROUP BY Project.PMName,Work.WMName,Task.tsName,Subtask.stsName,Emp1.empName," & _
                              "UC.usrcName,Emp1.empCostPerHr"

                    clsWhere.BaseQuery = ws_Query
                    ws_Query = clsWhere.GetQuery
                    ' Emp1.empName is a grouped column, so it can be used in the ORDER BY that
                    ' follows the GROUP BY.
                    ws_Query &= " ORDER BY Emp1.empName"
                    clsDataStore.Access.FillStatement(ws_Query, dtReports)
                    grdReports.DataSource = dtReports
                    wp_HideGridColumn()
                    Exit Sub

                ' Case 63 is the line-level form of case 62. It returns one row per
                ' TimesheetDetail line with date, formatted times, hours and hours times the
                ' employee's rate, so a 2.5-hour line at 40 costs 100. It shows both the
                ' timesheet's notes and the line's own notes.
                Case 63
                    Dim strTempProject As String = ""
                    lblText.Text = "Project Details"

                    ws_Query = "SELECT Timesheet.tmDate AS [Date], " & _
                                " Project.PMName AS [Project], Work.WMName AS [Work]," & _
                                " Task.tsName AS [Task],Subtask.stsName AS [Sub Task], Emp1.empName AS [Employee]," & _
                                "UC.usrcName AS [Designation], " & _
                                "" & ClsFieldParser.FormatTimeField("TimeSheetDetail.TmdFromTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [From Time]," & _
                                "" & ClsFieldParser.FormatTimeField("TimeSheetDetail.TmdToTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [To Time], " & _
                                " tmdNoOfHours AS [No of Hrs Worked],tmdNoOfHours * Emp1.empCostPerHr AS [Total Cost], tmNotes AS [Notes],TimesheetDetail.tmdtNotes as Description " & _
                                " FROM ((((((TimesheetDetail" & _
                                " LEFT JOIN Timesheet ON TimesheetDetail.tmID=Timesheet.tmID)" & _
                                " LEFT JOIN Project ON Project.PMID=TimesheetDetail.pmID)" & _
                                " LEFT JOIN [Work] ON TimesheetDetail.WMID = Work.WMID)" & _
                                " LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID)" & _
                                " LEFT JOIN Subtask ON TimesheetDetail.stsID = Subtask.stsID)" & _
                                " LEFT JOIN Employee AS Emp1 ON Timesheet.empID = Emp1.empID)" & _
                                " LEFT JOIN UsrChild AS UC ON Emp1.empDesig_usrcID=UC.usrcID " & _
                                " WHERE TimesheetDetail.pmID IN (" & strProject & ")"

                    clsWhere.BaseQuery = ws_Query
                    ' The conditions name Timesheet.tmDate. Tag 63 enables the pickers, so these
                    ' are dates the user chose.
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        clsWhere.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                    End If

                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        clsWhere.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value)
                        clsWhere.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                    End If

                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        clsWhere.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value)
                    End If

                    ws_Query = clsWhere.GetQuery
                    ' The sort by employee and date is appended after the conditions for the same
                    ' reason as in case 4.
                    ws_Query &= " ORDER BY Emp1.empName,Timesheet.tmDate "
                    clsDataStore.Access.FillStatement(ws_Query, dtReports)
                    grdReports.DataSource = dtReports
                    wp_HideGridColumn()
                    Exit Sub

            End Select


        Catch ex As Exception
            ' Any failure while building or running a query lands here. The grid then keeps what
            ' was bound before the error, which is nothing unless a DataSource had already been
            ' set.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
#End Region
End Class
