' Builds the signed-in employee's own reports on timesheet hours, leave, holidays and expenses,
' and shows them in a grid. The query is chosen by the Tag of the node picked in the report tree.
' wp_Query writes an SQL string for each report and limits it to the employee in
' ObjectForm.gl_EmpID. For most reports it then passes the string through ClsConditionBuilder,
' which adds an optional date range from the two date pickers. The result is loaded through
' clsDataStore.Access, bound to grdReports and headed by a title in lblText. Leave reports adjust
' their rows in memory before binding, and some queries change with lg_Edition.
Imports Microsoft.Win32
Imports Infragistics.Win.ultrawingrid
Imports Infragistics.Win
Imports GalbetiaKey.Licensing

Partial Public Class frmMyReport
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region " Windows Procedure "

    ''' <summary>
    ''' Rebuilds the grid for the report node that is selected now. The node's Tag picks one Case
    ''' branch. A tag that matches no Case leaves the grid empty and the heading unchanged.
    ''' </summary>
    Private Sub wp_Query()
        Dim c_DataRow As System.Data.DataRow
        Dim dt_Timesheet As New System.Data.DataTable
        Dim dt_Table As New System.Data.DataTable
        ' One builder serves the whole call. The Leave Details branch uses it for both halves of
        ' its UNION by changing BaseQuery between them.
        Dim obj_ConditionBuilder As New ClsConditionBuilder
        ' In the Leave Summary loop this holds the running total of days taken for one leave type.
        Dim l_double As Double
        ' Count of half-day entries for the current leave type; it is halved before it is added to
        ' l_double.
        Dim l_double2 As Double
        ' Holds extra SQL text. In the project and task summaries it is the date condition, in
        ' Leave Details the second UNION half, and in Leave Summary each count query.
        Dim s_Where As String
        Dim s_ReportTag As String
        Try
            ' The grid is unbound first, so a report that throws shows an empty grid and not the
            ' rows of the report seen before.
            grdReports.DataSource = Nothing
            ' Tag is read into a String and then compared with numeric Case values through VB's
            ' implicit conversion. If no node is selected this line throws, and the Catch block
            ' reports the error.
            s_ReportTag = tvMyReports.SelectedNode.Tag
            Select Case s_ReportTag
                Case 1001
                    lblText.Text = "My TimeSheet Time In-Out"
                    dt_Table = New System.Data.DataTable
                    ' The inner query totals the detail rows of each date for this employee:
                    ' earliest start, latest end and summed hours. Only tasks whose
                    ' tsIncludeInWrkHrs is true are counted. For example, detail rows 09:00–12:00
                    ' worth 3 hours and 13:00–17:30 worth 4.5 hours on one date give Time In
                    ' 09:00, Time Out 17:30 and 7.5 hours. The outer DISTINCT removes rows that
                    ' repeat across the projected columns.
                    ws_Query = "SELECT DISTINCT tmDate AS [Date]," _
                    & ClsFieldParser.FormatTimeField("FT", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Time In]," _
                    & ClsFieldParser.FormatTimeField("TT", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Time Out],[No of Hours Worked]" _
                    & " FROM " _
                    & "(" _
                    & " SELECT Timesheet.tmDate,Timesheet.empID," _
                    & " MIN(tmdFromTime) AS FT, MAX(tmdToTime) AS TT," _
                    & " SUM(tmdNoOfHours) AS [No of Hours Worked] " _
                    & " FROM ((TimesheetDetail " _
                    & " LEFT JOIN Timesheet ON TimesheetDetail.tmID = Timesheet.tmID)" _
                    & " LEFT JOIN Employee ON Timesheet.empID = Employee.empID) " _
                    & " LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID " _
                    & " GROUP BY tmDate,Timesheet.empID,Employee.empName,tmNotes," _
                    & " Task.tsIncludeInWrkHrs " _
                    & " HAVING  Timesheet.empID= " & ObjectForm.gl_EmpID _
                    & " and Task.tsIncludeInWrkHrs = " & ClsValueParser.BooleanValue(True) & ")" _
                    & " A WHERE empID = " & ObjectForm.gl_EmpID
                    ' The finished outer query becomes the builder's base, so GetQuery joins it
                    ' with the date conditions added below, which test the inner query's tmDate.
                    obj_ConditionBuilder.BaseQuery = ws_Query
                    ' The three checks cover each case where at least one picker is ticked. From
                    ' only gives a lower bound, both give an inclusive range through >= and <=,
                    ' and To only gives an upper bound. With neither ticked no date condition is
                    ' added and every date is returned.
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        obj_ConditionBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        obj_ConditionBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        obj_ConditionBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        obj_ConditionBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If
                    ' GetQuery has to run after every Add call so that all the chosen bounds end
                    ' up in the text that is executed.
                    ws_Query = obj_ConditionBuilder.GetQuery()
                    ' This overload fills dt_Table in place, and that table is then bound.
                    clsDataStore.Access.FillStatement(ws_Query, dt_Table)
                    grdReports.DataSource = dt_Table
                    ' Runs only after the new DataSource is set, so it sees the columns of the
                    ' report just loaded.
                    wp_HideGridColumn()
                Case 4
                    lblText.Text = "My Timesheet Summary"
                    ' Reads the daily Timesheet header rows and not the detail lines, so each row
                    ' shows the totals and overtime stored for that day.
                    ws_Query = "SELECT tmDate AS [Date],Emp1.empName AS [Employee], tmNoOfHours AS [Total Hours Worked],tmOTHours AS [OT Hours], tmNotes AS [Notes] FROM (Timesheet LEFT JOIN Employee AS Emp1 ON Timesheet.empID = Emp1.empID) WHERE Timesheet.empID = " & ObjectForm.gl_EmpID
                    obj_ConditionBuilder.BaseQuery = ws_Query
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        obj_ConditionBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        obj_ConditionBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        obj_ConditionBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        obj_ConditionBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If
                    ws_Query = obj_ConditionBuilder.GetQuery()
                    ' ORDER BY is added after GetQuery, so the date conditions stay inside the
                    ' WHERE clause that comes before it.
                    ws_Query &= " ORDER BY tmDate"
                    clsDataStore.Access.FillStatement(ws_Query, dt_Table)
                    grdReports.DataSource = dt_Table
                    wp_HideGridColumn()
                Case 5
                    lblText.Text = "My Timesheet Details"
                    ' Lists each detail line of the employee's timesheets with its project, work,
                    ' task and subtask names. The LEFT JOINs keep a line even when one of those
                    ' lookups finds no match.
                    ws_Query = " SELECT Timesheet.tmDate AS [Date],Emp1.empName AS [Employee], " _
                    & " Project.PMName AS [Project], Work.WMName AS [Work], Task.tsName AS [Task],Subtask.stsName AS [Sub Task]," _
                    & ClsFieldParser.FormatTimeField("TimeSheetDetail.TmdFromTime", ClsFieldParser.TimeFormat.hhmm, ":") _
                    & " AS [From Time]," _
                    & ClsFieldParser.FormatTimeField("TimeSheetDetail.TmdToTime", ClsFieldParser.TimeFormat.hhmm, ":") _
                    & " AS [To Time], " _
                    & " tmdNoOfHours AS [No of Hrs Worked], TimesheetDetail.tmdtNotes as Notes " _
                    & " FROM ((((((TimesheetDetail LEFT JOIN Timesheet ON TimesheetDetail.tmID=Timesheet.tmID)" _
                    & " LEFT JOIN Project ON TimesheetDetail.pmID = Project.PMID)" _
                    & " LEFT JOIN [Work] ON TimesheetDetail.WMID = Work.WMID)" _
                    & " LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID)" _
                    & " LEFT JOIN Subtask ON TimesheetDetail.stsID = Subtask.stsID)" _
                    & " LEFT JOIN Employee AS Emp1 ON Timesheet.empID = Emp1.empID)" _
                    & " WHERE Timesheet.empID = " & ObjectForm.gl_EmpID
                    obj_ConditionBuilder.BaseQuery = ws_Query
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        ' The date column is qualified here because several joined tables are in
                        ' scope.
                        obj_ConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        obj_ConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        obj_ConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        obj_ConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If
                    ws_Query = obj_ConditionBuilder.GetQuery()
                    ws_Query &= " ORDER BY Timesheet.tmDate"
                    clsDataStore.Access.FillStatement(ws_Query, dt_Table)
                    grdReports.DataSource = dt_Table
                    wp_HideGridColumn()
                Case 6
                    lblText.Text = "My Timesheet Project Summary"
                    ' Editions 2, 4 and 5 group only by date, project and employee fields. Other
                    ' editions also group by tsIncludeInWrkHrs, which splits one date and project
                    ' into a row for each flag value. For example, 3 hours on a counted task and 1
                    ' hour on an uncounted task for the same date and project give one row of 4 in
                    ' editions 2, 4 and 5, but two rows of 3 and 1 otherwise. The flag itself is
                    ' not a shown column.
                    Select Case lg_Edition
                        Case 2, 4, 5
                            ws_Query = "SELECT Timesheet.tmDate AS [Date], Project.PMName AS [Project], " _
                            & "SUM(TimeSheetDetail.tmdNoOfHours) AS [No of Hours Worked] " _
                            & "FROM (((TimeSheetDetail " _
                            & " LEFT JOIN Timesheet ON TimeSheetDetail.tmID = Timesheet.tmID) " _
                            & " LEFT JOIN Project ON TimeSheetDetail.PMID = Project.PMID) " _
                            & " LEFT JOIN Employee ON Timesheet.empID = Employee.empId) " _
                            & " LEFT JOIN Task ON TimeSheetDetail.tsID = Task.tsID " _
                            & "GROUP BY Timesheet.tmDate, Employee.empName, Project.PMName, Employee.empId, Employee.empCostPerHr " _
                            & " HAVING Employee.empId = " & ObjectForm.gl_EmpID _
                            & ""
                        Case Else
                            ws_Query = "SELECT Timesheet.tmDate AS [Date], Project.PMName AS [Project], " _
                            & "SUM(TimeSheetDetail.tmdNoOfHours) AS [No of Hours Worked] " _
                            & "FROM (((TimeSheetDetail " _
                            & " LEFT JOIN Timesheet ON TimeSheetDetail.tmID = Timesheet.tmID) " _
                            & " LEFT JOIN Project ON TimeSheetDetail.PMID = Project.PMID) " _
                            & " LEFT JOIN Employee ON Timesheet.empID = Employee.empId) " _
                            & " LEFT JOIN Task ON TimeSheetDetail.tsID = Task.tsID " _
                            & "GROUP BY Timesheet.tmDate, Employee.empName, Project.PMName, Employee.empId, Employee.empCostPerHr,tsIncludeInWrkHrs " _
                            & " HAVING Employee.empId = " & ObjectForm.gl_EmpID _
                            & ""
                    End Select
                    ' No BaseQuery is set in this branch. The builder's output is appended after
                    ' AND, so the date limits join the HAVING clause, where Timesheet.tmDate is
                    ' one of the grouped columns.
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        obj_ConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        s_Where = obj_ConditionBuilder.GetQuery()
                        ws_Query &= " AND" & s_Where
                    End If
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        obj_ConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        obj_ConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                        s_Where = obj_ConditionBuilder.GetQuery()
                        ws_Query &= " AND" & s_Where
                    End If
                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        obj_ConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                        s_Where = obj_ConditionBuilder.GetQuery()
                        ws_Query &= " AND" & s_Where
                    End If
                    ' This FillStatement overload returns the filled table, and the grid binds to
                    ' it directly.
                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)
                Case 7
                    lblText.Text = "My Timesheet Task Summary"
                    ' Uses the same edition split as the project summary but groups by task name
                    ' instead of project. Outside editions 2, 4 and 5, one task on one date can
                    ' again give a separate row for each tsIncludeInWrkHrs value.
                    Select Case lg_Edition
                        Case 2, 4, 5
                            ws_Query = "SELECT Timesheet.tmDate AS [Date], Task.tsName AS [Task], " _
                & " SUM(TimeSheetDetail.tmdNoOfHours) AS [No of Hours Worked] " _
                & "FROM ((TimesheetDetail " _
                & " LEFT JOIN TimeSheet ON Timesheet.tmID = TimeSheetDetail.tmID) " _
                & " LEFT JOIN Employee ON Timesheet.empID = Employee.empId) " _
                & " LEFT JOIN Task ON TimeSheetDetail.tsID = Task.tsID " _
                & "GROUP BY Timesheet.tmDate, Employee.empName, Task.tsName, Employee.empID,empCostPerHr " _
                & " HAVING Employee.empID = " & ObjectForm.gl_EmpID
                        Case Else
                            ws_Query = "SELECT Timesheet.tmDate AS [Date], Task.tsName AS [Task], " _
                & " SUM(TimeSheetDetail.tmdNoOfHours) AS [No of Hours Worked] " _
                & "FROM ((TimesheetDetail " _
                & " LEFT JOIN TimeSheet ON Timesheet.tmID = TimeSheetDetail.tmID) " _
                & " LEFT JOIN Employee ON Timesheet.empID = Employee.empId) " _
                & " LEFT JOIN Task ON TimeSheetDetail.tsID = Task.tsID " _
                & "GROUP BY Timesheet.tmDate, Employee.empName, Task.tsName, Employee.empID,Task.tsIncludeInWrkHrs,empCostPerHr " _
                & " HAVING Employee.empID = " & ObjectForm.gl_EmpID
                    End Select

                    ' Works the same way as the project summary: the conditions come after AND and
                    ' extend the HAVING filter on the grouped Timesheet.tmDate.
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        obj_ConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        s_Where = obj_ConditionBuilder.GetQuery()
                        ws_Query &= " AND" & s_Where
                    End If
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        obj_ConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        obj_ConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                        s_Where = obj_ConditionBuilder.GetQuery()
                        ws_Query &= " AND" & s_Where
                    End If
                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        obj_ConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                        s_Where = obj_ConditionBuilder.GetQuery()
                        ws_Query &= " AND" & s_Where
                    End If


                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)
                Case 8
                    lblText.Text = "My Timesheet Forgot Timesheet"
                    ' Lists the employee's forgot-timesheet requests with the status name looked
                    ' up in sysChild. The date pickers are ignored and no order is set.
                    ws_Query = "SELECT ftrDate AS [Request Date],ftrTimesheetDate AS [Date], " _
                    & " ftrReason AS [Reason],syscName AS [Status],ftrModifiedDate AS[Modified On] " _
                    & " FROM ForgotTimesheetRequest " _
                    & " LEFT JOIN sysChild ON ForgotTimesheetRequest.ftrStatus_syscID = sysChild.syscID " _
                    & " WHERE empID = " & ObjectForm.gl_EmpID
                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)
                Case 9
                    lblText.Text = "My Timesheet Last Submitted Timesheet"
                    Dim s_ToDate As String
                    ' The reference date is formatted as yyyy-MM-dd and wrapped in quotes below so
                    ' it can stand as a literal in the SQL.
                    s_ToDate = Format(ObjectForm.gdt_SQLDate, "yyyy-MM-dd")
                    ' datediffformat builds a day-count expression between the latest submitted
                    ' period end and that reference date. Grouping by employee name gives a single
                    ' summary row per name.
                    ws_Query = "SELECT Employee.empName,MAX(stmToDate) AS [Last Submitted]," _
                    & ClsFieldParser.datediffformat(ClsFieldParser.DateInterval.day, "MAX(stmToDate)", "'" & s_ToDate & "'") _
                    & " AS [Pending for (no of days)] " _
                    & " FROM SubmitTimesheet " _
                    & " LEFT JOIN Employee ON SubmitTimesheet.empID = Employee.empID " _
                    & " WHERE Employee.empID = " & ObjectForm.gl_EmpID _
                    & " GROUP BY employee.empName"
                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)
                    wp_HideGridColumn()
                Case 21
                    lblText.Text = "Leave Details"
                    ' First UNION half: leave entered directly on a timesheet through
                    ' Timesheet.lvID, with its status taken from any linked RequestLeave. Each row
                    ' counts as one day through the text literal '1'.
                    ws_Query = "SELECT Timesheet.tmDate AS [Date], Leave.lvName AS [Leave], " _
                        & "'1' AS [No of Days], sysChild.syscName AS [Status],lvType_syscID,tmlvNotes as [Notes] FROM " _
                        & "((Timesheet " _
                        & " LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID) " _
                        & " LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID) " _
                        & " LEFT JOIN sysChild ON RequestLeave.rlStatus_syscID = sysChild.syscID " _
                        & " WHERE Timesheet.lvID <> 0 AND Timesheet.empID = " & ObjectForm.gl_EmpID
                    ' The first half becomes the builder's base, so the date conditions are
                    ' applied to it before the second half is built.
                    obj_ConditionBuilder.BaseQuery = ws_Query
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        obj_ConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        obj_ConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        obj_ConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        obj_ConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If
                    ' ws_Query now holds the filtered first half. The builder is switched to the
                    ' second half below, which keeps the two filters separate.
                    ws_Query = obj_ConditionBuilder.GetQuery()
                    ' Second UNION half: leave that reached the timesheet through a leave request
                    ' (Timesheet.rlID), with the leave name taken from the request. Both halves
                    ' select the same six columns in the same order, which UNION ALL needs. A
                    ' timesheet row that has both lvID and rlID set shows up in both halves.
                    s_Where = " UNION ALL " _
                        & " SELECT Timesheet.tmDate AS [Date]," _
                        & "Leave.lvName AS [Leave], '1' AS [No of Days]," _
                        & "SysChild.syscName AS [Status],lvType_syscID,rlNotes as [Notes]" _
                        & " FROM ((Timesheet" _
                        & " LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID)" _
                        & " LEFT JOIN Leave ON RequestLeave.lvID = Leave.lvID)" _
                        & " LEFT JOIN syschild ON RequestLeave.rlStatus_syscID = Syschild.syscID" _
                        & " WHERE Timesheet.rlID <> 0 And Timesheet.empID = " & ObjectForm.gl_EmpID
                    ' The builder now takes the second half's text as its base, and the same date
                    ' conditions are added for it.
                    obj_ConditionBuilder.BaseQuery = s_Where
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        obj_ConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        obj_ConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        obj_ConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        obj_ConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If
                    s_Where = obj_ConditionBuilder.GetQuery()
                    ' ORDER BY comes after the second half, so it sorts the whole union by the
                    ' Date alias.
                    ws_Query &= s_Where & " ORDER BY Date "
                    clsDataStore.Access.FillStatement(ws_Query, dt_Timesheet)
                    For Each c_DataRow In dt_Timesheet.Rows
                        ' lvType_syscID is selected only for this check. Rows with a null type
                        ' keep the default "1". For example, a half-day row shows 0.5 and any
                        ' other leave row shows 1.
                        If Not IsDBNull(c_DataRow("lvType_syscID")) Then
                            If c_DataRow("lvType_syscID") = eSysChild.HalfDay Then
                                c_DataRow("No of Days") = "0.5"
                            End If
                        End If
                    Next

                    grdReports.DataSource = dt_Timesheet
                    wp_HideGridColumn()
                Case 22
                    lblText.Text = "Leave Summary"
                    ' Loads one row for each leave type given to the employee. The 0.01 literals
                    ' give the table numeric Leave Taken and Outstanding columns, which the loop
                    ' below overwrites in each row.
                    ws_Query = "SELECT Employee.empLeaveEffectiveDate AS [Effective Date],Leave.lvName AS [Leave], EmployeeLeave.lvID," _
                    & "EmployeeLeave.elvDays AS [Total Leave],0.01 AS [Leave Taken], " _
                    & " 0.01 AS [Outstanding] FROM (EmployeeLeave " _
                    & " LEFT JOIN Leave ON EmployeeLeave.lvID = Leave.lvID) LEFT JOIN Employee ON EmployeeLeave.empID = Employee.empID WHERE EmployeeLeave.empID = " & ObjectForm.gl_EmpID
                    clsDataStore.Access.FillStatement(ws_Query, dt_Timesheet)
                    For Each c_DataRow In dt_Timesheet.Rows
                        ' First count: timesheet rows linked through a leave request of this leave
                        ' type. Each one counts as a full day whatever its half-day status.
                        s_Where = "SELECT COUNT(Timesheet.rlID) FROM Timesheet " _
                        & " LEFT JOIN RequestLeave ON RequestLeave.rlID = Timesheet.rlID " _
                        & " WHERE RequestLeave.lvID = " & c_DataRow("lvID") _
                        & "" _
                        & " AND Timesheet.empID = " & ObjectForm.gl_EmpID _
                        & ""
                        ' A null result counts as 0, so a leave type with no usage adds nothing.
                        l_double = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(s_Where)), 0, clsDataStore.Access.GetSingleValue(s_Where))

                        ' Second count: leave of this type entered directly on timesheets, leaving
                        ' out half days.
                        s_Where = "SELECT COUNT(lvID) FROM Timesheet WHERE empID = " & ObjectForm.gl_EmpID & "" _
                        & " AND lvID = " & c_DataRow("lvID") _
                        & " AND lvType_syscID <> " & eSysChild.HalfDay
                        l_double = l_double + IIf(IsDBNull(clsDataStore.Access.GetSingleValue(s_Where)), 0, clsDataStore.Access.GetSingleValue(s_Where))

                        ' Third count: direct half-day entries of this type. They are halved and
                        ' rounded to two decimals before they are added.
                        s_Where = "SELECT COUNT(lvID) FROM Timesheet WHERE empID = " & ObjectForm.gl_EmpID & "" _
                        & " AND lvID = " & c_DataRow("lvID") _
                        & " AND lvType_syscID = " & eSysChild.HalfDay
                        l_double2 = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(s_Where)), 0, clsDataStore.Access.GetSingleValue(s_Where))
                        l_double2 = Math.Round(l_double2 / 2, 2)
                        l_double = l_double + l_double2

                        ' Example: Total Leave 10, 3 rows linked to requests, 2 direct full-day
                        ' rows and 3 direct half-day rows give 3 + 2 + 1.5 = 6.5 days taken and
                        ' 3.5 outstanding. Nothing here stops Outstanding from going below zero.
                        c_DataRow("Leave Taken") = l_double
                        c_DataRow("Outstanding") = c_DataRow("Total Leave") - l_double
                    Next
                    grdReports.DataSource = dt_Timesheet
                    wp_HideGridColumn()
                Case 31
                    lblText.Text = "Holiday List"
                    ' Edition 2 lists every active holiday list with no employee filter. Other
                    ' editions show only the list linked to this employee through Employee.hlID.
                    If lg_Edition = 2 Then
                        ws_Query = "SELECT Holiday.hlName AS [Holiday List Name],HolidayList.hllDate AS [Date], " _
                        & "HolidayList.hllName AS [Name],HolidayList.hllNotes AS [Description] FROM " _
                        & "Holiday LEFT JOIN HolidayList ON Holiday.hlID = HolidayList.hlID WHERE hlIsActive = " & ClsValueParser.BooleanValue(True) & " " _
                        & " ORDER BY hllDate"
                    Else
                        ws_Query = "SELECT Holiday.hlName AS [Holiday List Name],HolidayList.hllDate AS [Date], " _
                        & "HolidayList.hllName AS [Name],HolidayList.hllNotes AS [Description] FROM " _
                        & "(Holiday LEFT JOIN HolidayList ON Holiday.hlID = HolidayList.hlID)" _
                        & " LEFT JOIN Employee ON HolidayList.hlID = Employee.hlID" _
                        & " WHERE empID = " & ObjectForm.gl_EmpID & "" _
                        & " AND hlIsActive = " & ClsValueParser.BooleanValue(True) & " " _
                        & " ORDER BY hllDate"
                    End If
                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)
                Case 41
                    lblText.Text = "Expense Summary"
                    ' The expense rows are built in derived table A with aliased columns, so the
                    ' date conditions added below test A's Date alias. Expense rows that agree in
                    ' every grouped column merge into one row. The outer comma join with Employee,
                    ' filtered to the same empID, passes A's rows through once for each matching
                    ' Employee row.
                    ws_Query = "SELECT A.* FROM (SELECT expDate AS [Date], Project.PMName AS [Project]," _
                        & "Work.WMName AS [Work], Task.tsName AS [Task],Subtask.stsName AS [Sub Task], expTotalAmount AS [Total Amount]," _
                        & "expDescription AS [Notes],syscName AS [Status] FROM " _
                        & "(((((Expense " _
                        & " LEFT JOIN Employee ON Expense.empID = Employee.empID)" _
                        & " LEFT JOIN Project ON Expense.PMID = Project.PMID)" _
                        & " LEFT JOIN [Work] ON Expense.WMID = Work.WMID)" _
                        & " LEFT JOIN Task ON Expense.tsID = Task.tsID)" _
                        & " LEFT JOIN Subtask ON Expense.stsID = Subtask.stsID)" _
                        & " LEFT JOIN sysChild ON Expense.expStatus_syscID = sysChild.syscID " _
                        & " GROUP BY expDate,empName,PMName,WMName,tsName,stsName,expDescription, expTotalAmount, Employee.empID,syscName " _
                        & " HAVING employee.empID = " & ObjectForm.gl_EmpID _
                        & " ) A, Employee " _
                        & " WHERE employee.empID = " & ObjectForm.gl_EmpID
                    obj_ConditionBuilder.BaseQuery = ws_Query
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        ' Date here is the alias from derived table A, not a column of a base
                        ' table.
                        obj_ConditionBuilder.Add("Date", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        obj_ConditionBuilder.Add("Date", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        obj_ConditionBuilder.Add("Date", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        obj_ConditionBuilder.Add("Date", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If
                    ws_Query = obj_ConditionBuilder.GetQuery()
                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)
                    wp_HideGridColumn()
                Case 42
                    lblText.Text = "Expense Details"
                    ' Detail version: one row per expense line, with its type name from usrChild.
                    ' The employee filter sits in A's WHERE and there is no grouping, so identical
                    ' lines are kept as separate rows.
                    ws_Query = "SELECT A.* FROM (SELECT expDate AS [Date], Project.PMName AS [Project]," _
                    & "Work.WMName AS [Work], Task.tsName AS [Task],Subtask.stsName AS [Sub Task], usrcName AS [Expense Type], exdAmount AS [Amount]," _
                    & " exdDescription AS [Description],expDescription AS [Notes] FROM " _
                    & "((((((Expense LEFT JOIN ExpenseDetail ON Expense.expID = ExpenseDetail.expID) " _
                    & " LEFT JOIN usrChild ON ExpenseDetail.exdType_usrcID = usrChild.usrcID) " _
                    & " LEFT JOIN Employee ON Expense.empID = Employee.empID)" _
                    & " LEFT JOIN Project ON Expense.PMID = Project.PMID)" _
                    & " LEFT JOIN [Work] ON Expense.WMID = Work.WMID)" _
                    & " LEFT JOIN Task ON Expense.tsID = Task.tsID)" _
                    & " LEFT JOIN Subtask ON Expense.stsID = Subtask.stsID" _
                    & " WHERE employee.empID = " & ObjectForm.gl_EmpID _
                    & " ) A, Employee " _
                    & " WHERE employee.empID = " & ObjectForm.gl_EmpID

                    obj_ConditionBuilder.BaseQuery = ws_Query
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        obj_ConditionBuilder.Add("Date", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        obj_ConditionBuilder.Add("Date", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        obj_ConditionBuilder.Add("Date", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        obj_ConditionBuilder.Add("Date", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If
                    ws_Query = obj_ConditionBuilder.GetQuery()
                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)
                    wp_HideGridColumn()
            End Select
        Catch ex As Exception
            ' Any error from building the query, loading it, converting values or binding ends the
            ' report here. The grid stays unbound unless binding already happened before the
            ' error.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

End Class
