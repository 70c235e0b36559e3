' Builds and runs the SQL behind each entry of the report tree and binds the result to the report
' grid. wp_Query reads the selected tree node's Tag to pick a report and turns the employee combo
' into an ID list. It then assembles a query string, often through ClsConditionBuilder to add
' optional from/to date limits, fills a DataTable through clsDataStore.Access and hands it to
' grdReports, calling wp_HideGridColumn for most reports. Several reports scope rows to employees
' whose reporting manager is gl_EmpID instead of using the ID list. The leave reports adjust rows
' in code after the fill, and any exception ends in a message box.
Option Explicit On

Imports ClsFieldParser
Imports ClsValueParser
Imports Microsoft.Office.Interop

Imports System.Data.OleDb
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinDock
Imports Infragistics.Win.UltraWinToolbars
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win.UltraWinTabControl
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.Misc
Imports Infragistics.Shared
Imports Infragistics.UltraChart
Imports Infragistics.UltraChart.Core
Imports Infragistics.UltraChart.Shared.Styles
Imports Infragistics.UltraChart.Data
Imports Infragistics.UltraChart.Resources
Imports Infragistics.UltraChart.Core.Common
Imports Infragistics.UltraChart.Core.Primitives
Imports System.ComponentModel
Imports Infragistics.UltraChart.Core.Layers
Imports Infragistics.UltraChart.Core.Graphics
Imports Infragistics.Win.UltraWinSchedule

Partial Public Class frmRMReport
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Runs one report per call. Only the Case branch matching the selected node's Tag executes,
    ''' and it leaves grdReports bound to that report's rows. A Tag that matches no Case leaves the
    ''' grid empty and lblText unchanged.
    ''' </summary>
    Private Sub wp_Query()

        '*********************************
        '***Function Details*******
        'Purpose:Reports Execution based on the selected value
        '****************************************
        '********variables decelarations*********
        Dim ldt_EffectiveDate As Long
        ' Each report branch fills its own table, and only the table used by the chosen branch
        ' gets rows.
        Dim ldt_Report As New DataTable
        Dim ldt_TimesheetReport As New DataTable
        ' One condition builder serves the whole call. Branches set its BaseQuery, add optional
        ' conditions and read the final SQL back through GetQuery.
        Dim lobj_condition As New ClsConditionBuilder
        Dim ldt_leaveTaken As New DataTable

        ' Per-row counters for the Leave Summary loop, recomputed for every entitlement row.
        Dim ldbl_Half_Actual, ldbl_Half, ldbl_LvTaken As Double
        ' ls_CostingQuery holds each count query in the Leave Summary loop. ls_WorkFilter holds
        ' SQL fragments that get appended to ws_Query.
        Dim ls_CostingQuery, ls_WorkFilter, ls_AccumQuery, ls_UsrRole As String
        Dim ls_empIDs As String
        Dim li_row As Integer
        Dim lrow_LeaveTaken As DataRow
        ' Everything from clearing the grid to binding the result sits in one Try. A null
        ' SelectedNode, a non-numeric Tag or a failing query all end in the message box below,
        ' with the grid left cleared.
        Try
            '***Code Details*******
            'Purpose:Writes complete sql statement
            '**********************
            grdReports.DataSource = Nothing
            Dim ls_reportName As String
            ' Tag is read as a String. With Option Strict off, each Case compares it to a number
            ' by converting it, so a Tag of "4" selects Case 4.
            ls_reportName = tvRMReports.SelectedNode.Tag
            ldt_EffectiveDate = cboEmployee.SelectedValue
            ls_empIDs = ""
            ' Zero in the combo means all employees. The IDs in column 1 of odt_Employee are
            ' joined with commas for use inside SQL IN (...) lists; for example, rows holding 3, 7
            ' and 9 give "3,7,9". The IIf adds a comma after every ID except the last.
            If cboEmployee.SelectedValue = 0 Then
                For li_row = 0 To odt_Employee.Rows.Count - 1
                    ls_empIDs &= odt_Employee.Rows(li_row).Item(1).ToString
                    ls_empIDs = IIf(li_row < odt_Employee.Rows.Count - 1, ls_empIDs & ",", ls_empIDs & String.Empty)
                Next
            Else
                ' A single selection makes the list one ID, so IN (5) acts like an equality test.
                ls_empIDs = CStr(ldt_EffectiveDate)
            End If
            Select Case ls_reportName

                Case 1001
                    ' The inner query collapses each employee's detail rows for a day into the
                    ' first start (MIN), the last end (MAX) and the summed hours, counting only
                    ' tasks whose tsIncludeInWrkHrs is true. The outer query formats those times
                    ' as hh:mm. Example: details 09:00-12:00 (3 h) and 13:00-17:00 (4 h) give Time
                    ' In 09:00, Time Out 17:00 and 7 hours. DISTINCT drops exact repeats among the
                    ' outer rows.
                    lblText.Text = "Timesheet Time In-Out"
                    'Added to support condition in report based on selection
                    ws_Query = "SELECT DISTINCT tmDate AS [Date],Employee," _
                             & ClsFieldParser.FormatTimeField("FT", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Time In]," _
                             & ClsFieldParser.FormatTimeField("TT", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Time Out],[No of Hours Worked]" _
                             & " FROM " _
                            & "(" _
                            & " SELECT Timesheet.tmDate,Employee.empName as Employee,Timesheet.empID," _
                            & " MIN(tmdFromTime) AS FT, MAX(tmdToTime) AS TT," _
                            & " SUM(tmdNoOfHours) AS [No of Hours Worked] " _
                            & " FROM ((TimesheetDetail " _
                            & " LEFT JOIN Timesheet ON TimesheetDetail.tmID = Timesheet.tmID)" _
                            & " LEFT JOIN Employee ON Timesheet.empID = Employee.empID) " _
                            & " LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID " _
                            & " GROUP BY tmDate,Timesheet.empID,Employee.empName,tmNotes," _
                            & " Task.tsIncludeInWrkHrs " _
                            & " HAVING Timesheet.empID IN " _
                            & "(" & ls_empIDs & ") and Task.tsIncludeInWrkHrs = " & BooleanValue(True) & ")" & _
                            " A "

                    ' Date limits are added to the query over the derived table A, so they name
                    ' its plain tmDate column rather than a table-qualified one.
                    lobj_condition.BaseQuery = ws_Query

                    'Conditions are Added based on the date check box value

                    If (dtpfromdate.Checked = True And dtptodate.Checked = False) Then
                        ' The three If blocks cover from-only, both, and to-only; with neither
                        ' picker checked no date condition is added and all dates are returned.
                        ' Both bounds are inclusive (>= and <=).
                        lobj_condition.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpfromdate.Value, Nothing, True)
                    End If

                    If (dtpfromdate.Checked = True And dtptodate.Checked = True) Then
                        lobj_condition.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpfromdate.Value, Nothing, True)
                        lobj_condition.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtptodate.Value, Nothing, True)
                    End If

                    If (dtpfromdate.Checked = False And dtptodate.Checked = True) Then
                        lobj_condition.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtptodate.Value, Nothing, True)
                    End If

                    ' GetQuery returns the base SQL combined with the added date conditions, and
                    ' that text replaces ws_Query before the fill.
                    ws_Query = lobj_condition.GetQuery
                    ' This FillStatement overload fills the passed table in place, and the branch
                    ' then binds that table.
                    clsDataStore.Access.FillStatement(ws_Query, ldt_TimesheetReport)

                    grdReports.DataSource = ldt_TimesheetReport
                    wp_HideGridColumn()

                Case 4
                    ' One row per timesheet detail, with its project, work, task and sub-task
                    ' names and hh:mm times. The LEFT JOINs keep detail rows whose links are
                    ' missing, showing blank names.
                    lblText.Text = "Timesheet Details"

                    ws_Query = "SELECT Timesheet.tmDate AS [Date],Emp1.empName AS [Employee], " _
                    & " Project.PMName AS [Project], Work.WMName AS [Work], Task.tsName AS [Task]," _
                    & "Subtask.stsName AS [Sub Task]," _
                    & ClsFieldParser.FormatTimeField("TimeSheetDetail.TmdFromTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [From Time]," _
                    & ClsFieldParser.FormatTimeField("TimeSheetDetail.TmdToTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [To Time], " _
                    & " tmdNoOfHours AS [No of Hrs Worked], TimesheetDetail.tmdtNotes as Notes " _
                    & " FROM ((((((TimesheetDetail LEFT JOIN Timesheet ON TimesheetDetail.tmID=Timesheet.tmID)" _
                    & " LEFT JOIN Project ON TimesheetDetail.pmID = Project.PMID)" _
                    & " LEFT JOIN [Work] ON TimesheetDetail.WMID = Work.WMID)" _
                    & " LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID)" _
                    & " LEFT JOIN Subtask ON TimesheetDetail.stsID = Subtask.stsID)" _
                    & " LEFT JOIN Employee AS Emp1 ON Timesheet.empID = Emp1.empID)" _
                    & " WHERE Timesheet.empID IN (" & ls_empIDs & ")"

                    ' The employee list is already in the base WHERE, so the builder only adds the
                    ' date limits to it.
                    lobj_condition.BaseQuery = ws_Query

                    If (dtpfromdate.Checked = True And dtptodate.Checked = False) Then
                        lobj_condition.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpfromdate.Value, Nothing, True)
                    End If

                    If (dtpfromdate.Checked = True And dtptodate.Checked = True) Then
                        lobj_condition.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpfromdate.Value, Nothing, True)
                        lobj_condition.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtptodate.Value, Nothing, True)
                    End If

                    If (dtpfromdate.Checked = False And dtptodate.Checked = True) Then
                        lobj_condition.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtptodate.Value, Nothing, True)
                    End If

                    ws_Query = lobj_condition.GetQuery
                    ' ORDER BY is appended after GetQuery so the date conditions sit in the WHERE
                    ' part ahead of it.
                    ws_Query &= " Order By Emp1.empName,Timesheet.tmDate "

                    clsDataStore.Access.FillStatement(ws_Query, ldt_TimesheetReport)

                    grdReports.DataSource = ldt_TimesheetReport
                    wp_HideGridColumn()

                Case 5
                    lblText.Text = "Timesheet Project Summary"

                    ' Hours per date, employee and project, limited by HAVING to employees whose
                    ' reporting manager is gl_EmpID rather than to ls_empIDs, so the employee
                    ' combo does not narrow this report. empCostPerHr and tsIncludeInWrkHrs are
                    ' also grouped, so one date, employee and project can yield several rows when
                    ' those values differ across its details.
                    ws_Query = "SELECT Timesheet.tmDate AS [Date], Employee.empName AS [Employee Name], " _
                              & "Project.PMName AS [Project], Sum(TimeSheetDetail.tmdNoOfHours) AS [No of Hours Worked] FROM (((TimesheetDetail " _
                              & " LEFT JOIN TimeSheet ON Timesheet.tmID = TimeSheetDetail.tmID) " _
                              & " LEFT JOIN Employee ON Timesheet.empID = Employee.empId) " _
                              & " LEFT JOIN Project ON TimeSheetDetail.PMID = Project.PMID) LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID " _
                              & " GROUP BY Timesheet.tmDate, Employee.empName, " _
                              & " Project.PMName,empReportingMngr_empID,Employee.empCostPerHr,Task.tsIncludeInWrkHrs HAVING empReportingMngr_empID = " & gl_EmpID & ""

                    ' Here the builder gets no BaseQuery. Its GetQuery output is appended after "
                    ' AND" to extend the HAVING clause, which can reference Timesheet.tmDate
                    ' because that column is in the GROUP BY.
                    If dtpfromdate.Checked = True And dtptodate.Checked = False Then
                        lobj_condition.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpfromdate.Value, Nothing, True)
                        ls_WorkFilter = lobj_condition.GetQuery
                        ws_Query &= " AND" & ls_WorkFilter
                    End If

                    If dtpfromdate.Checked = True And dtptodate.Checked = True Then
                        lobj_condition.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpfromdate.Value, Nothing, True)
                        lobj_condition.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtptodate.Value, Nothing, True)
                        ls_WorkFilter = lobj_condition.GetQuery
                        ws_Query &= " AND" & ls_WorkFilter
                    End If

                    If dtpfromdate.Checked = False And dtptodate.Checked = True Then
                        lobj_condition.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtptodate.Value, Nothing, True)
                        ls_WorkFilter = lobj_condition.GetQuery
                        ws_Query &= " AND" & ls_WorkFilter
                    End If

                    ' This FillStatement overload returns a table, which is bound directly without
                    ' calling wp_HideGridColumn.
                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)

                Case 6
                    lblText.Text = "Timesheet Task Summary"

                    ' Same shape as Case 5 with Task.tsName in place of the project, so the same
                    ' grouping and manager-scoping rules hold.
                    ws_Query = "SELECT Timesheet.tmDate AS [Date], Employee.empName AS [Employee Name], " _
                              & "Task.tsName AS [Task], SUM(TimeSheetDetail.tmdNoOfHours) AS [No of Hours Worked] FROM ((TimesheetDetail " _
                              & " LEFT JOIN TimeSheet ON Timesheet.tmID = TimeSheetDetail.tmID) " _
                              & " LEFT JOIN Employee ON Timesheet.empID = Employee.empId) " _
                              & " LEFT JOIN Task ON TimeSheetDetail.tsID = Task.tsID GROUP BY Timesheet.tmDate, Employee.empName, Task.tsName,empReportingMngr_empID,Employee.empCostPerHr,Task.tsIncludeInWrkHrs HAVING empReportingMngr_empID = " & gl_EmpID

                    ' Date limits extend the HAVING clause exactly as in Case 5.
                    If dtpfromdate.Checked = True And dtptodate.Checked = False Then
                        lobj_condition.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpfromdate.Value, Nothing, True)
                        ls_WorkFilter = lobj_condition.GetQuery
                        ws_Query &= " AND" & ls_WorkFilter
                    End If

                    If dtpfromdate.Checked = True And dtptodate.Checked = True Then
                        lobj_condition.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpfromdate.Value, Nothing, True)
                        lobj_condition.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtptodate.Value, Nothing, True)
                        ls_WorkFilter = lobj_condition.GetQuery
                        ws_Query &= " AND" & ls_WorkFilter
                    End If

                    If dtpfromdate.Checked = False And dtptodate.Checked = True Then
                        lobj_condition.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtptodate.Value, Nothing, True)
                        ls_WorkFilter = lobj_condition.GetQuery
                        ws_Query &= " AND" & ls_WorkFilter
                    End If

                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)

                Case 7
                    lblText.Text = "Timesheet Forgot Timesheet"

                    ' Forgot-timesheet requests raised by employees reporting to gl_EmpID, with
                    ' the status text taken from sysChild. No date or employee filter applies.
                    ws_Query = "SELECT ftrDate AS [Request Date],ftrTimesheetDate AS [Date], " _
                             & "Employee.empName AS [Employee Name],ftrReason AS [Reason]," _
                             & "syscName AS [Status],ftrModifiedDate AS[Modified On] " _
                    & " FROM (ForgotTimesheetRequest " _
                    & "  LEFT JOIN sysChild ON ForgotTimesheetRequest.ftrStatus_syscID = sysChild.syscID) " _
                    & " LEFT JOIN Employee ON Employee.empID = ForgotTimesheetRequest.empID " _
                    & " WHERE empReportingMngr_empID = " & gl_EmpID

                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)

                Case 8
                    lblText.Text = "Timesheet Last submitted Timesheet"

                    Dim ls_firstDate As String
                    ' gdt_SQLDate is formatted yyyy-MM-dd and wrapped in quotes below so it can
                    ' stand in the SQL as a date literal for the day difference.
                    ls_firstDate = Format(gdt_SQLDate, "yyyy-MM-dd")

                    ' For each employee, returns the latest stmToDate among submitted timesheets
                    ' and the number of days between it and gdt_SQLDate, built by
                    ' ClsFieldParser.datediffformat with a day interval. Rows are grouped by
                    ' empName alone, so the name is the grouping key.
                    ws_Query = "SELECT Employee.empName AS [Employee]," _
                    & "MAX(stmToDate) AS [Last Submitted]," _
                    & ClsFieldParser.datediffformat(ClsFieldParser.DateInterval.day, "MAX(stmToDate)", "'" & ls_firstDate & "'") & " AS [Pending for (no of days)] " _
                    & "FROM SubmitTimesheet" _
                    & " LEFT JOIN Employee ON Employee.empID = SubmitTimesheet.empID " _
                    & " WHERE empReportingMngr_empID = " & gl_EmpID _
                    & " GROUP BY empName "

                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)

                Case 9
                    lblText.Text = "Timesheet Summary"

                    ' Reads the totals stored on each Timesheet header (hours, OT hours, notes)
                    ' per day rather than summing detail rows.
                    ws_Query = "SELECT tmDate AS [Date],Emp1.empName AS [Employee]," _
                              & " tmNoOfHours AS [Total Hours Worked],tmOTHours AS [OT Hours]," _
                              & " tmNotes AS [Notes]" _
                              & " FROM (Timesheet" _
                              & " LEFT JOIN Employee AS Emp1 ON Timesheet.empID = Emp1.empID)" _
                              & " WHERE Timesheet.empID IN (" & ls_empIDs & ")"

                    lobj_condition.BaseQuery = ws_Query

                    'Conditions are Added based on the date check box value

                    If (dtpfromdate.Checked = True And dtptodate.Checked = False) Then
                        lobj_condition.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpfromdate.Value, Nothing, True)
                    End If

                    If (dtpfromdate.Checked = True And dtptodate.Checked = True) Then
                        lobj_condition.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpfromdate.Value, Nothing, True)
                        lobj_condition.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtptodate.Value, Nothing, True)
                    End If

                    If (dtpfromdate.Checked = False And dtptodate.Checked = True) Then
                        lobj_condition.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtptodate.Value, Nothing, True)
                    End If

                    ws_Query = lobj_condition.GetQuery
                    ' Sorted by date only, so with many employees each day's rows sit together.
                    ws_Query &= " ORDER BY tmDate"

                    clsDataStore.Access.FillStatement(ws_Query, ldt_TimesheetReport)

                    grdReports.DataSource = ldt_TimesheetReport
                    wp_HideGridColumn()

                Case 7000
                    lblText.Text = "Timesheet Employee Costing"

                    ' Costs each employee-day. Cost is summed hours times empCostPerHr, OT Cost is
                    ' tmOtHours times empOTCostPerHr, and Total Cost adds the two; for example, 8
                    ' hours at 20 and 2 OT hours at 30 give 160, 60 and 220. Only tasks counted in
                    ' work hours feed the sums. The outer WHERE keeps employees reporting to
                    ' gl_EmpID, so ls_empIDs plays no part here.
                    ws_Query = "SELECT DISTINCT tmDate AS [Date],empName AS [Employee]," _
                             & ClsFieldParser.FormatTimeField("FT", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Time In]," _
                             & ClsFieldParser.FormatTimeField("TT", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Time Out],[Total Hours],[OT Hours]," _
                             & "[Cost],[OT Cost],[Total Cost]" _
                             & " FROM " _
                            & "(" _
                            & " SELECT Timesheet.tmDate,Timesheet.empID,Employee.empName,MIN(tmdFromTime) AS FT," _
                            & " MAX(tmdToTime) AS TT, SUM(tmdNoOfHours) AS [Total Hours],tmOtHours AS [OT Hours]," _
                            & " SUM(tmdNoOfHours) * empCostPerHr AS [Cost],tmOtHours * empOTCostPerHr AS [OT Cost]," _
                            & " (SUM(tmdNoOfHours) * empCostPerHr + tmOtHours * empOTCostPerHr) AS [Total Cost],Employee.empReportingMngr_empID " _
                            & " FROM ((TimesheetDetail " _
                            & " LEFT JOIN Timesheet ON TimesheetDetail.tmID = Timesheet.tmID)" _
                            & " LEFT JOIN Employee ON Timesheet.empID = Employee.empID)" _
                            & " LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID " _
                            & " GROUP BY tmDate,Timesheet.empID,Employee.empName,empReportingMngr_empID," _
                            & " tmOtHours,empCostPerHr,empOtCostPerHr," _
                            & " Task.tsIncludeInWrkHrs" _
                            & " HAVING Task.tsIncludeInWrkHrs = " & BooleanValue(True) & ") A " _
                            & " WHERE empReportingMngr_empID = " & gl_EmpID & ""

                    ' The date conditions go into the outer query alongside the manager filter
                    ' already in its WHERE.
                    lobj_condition.BaseQuery = ws_Query

                    'Conditions are Added based on the date check box value

                    If (dtpfromdate.Checked = True And dtptodate.Checked = False) Then
                        lobj_condition.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpfromdate.Value, Nothing, True)
                    End If

                    If (dtpfromdate.Checked = True And dtptodate.Checked = True) Then
                        lobj_condition.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpfromdate.Value, Nothing, True)
                        lobj_condition.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtptodate.Value, Nothing, True)
                    End If

                    If (dtpfromdate.Checked = False And dtptodate.Checked = True) Then
                        lobj_condition.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtptodate.Value, Nothing, True)
                    End If

                    ws_Query = lobj_condition.GetQuery
                    clsDataStore.Access.FillStatement(ws_Query, ldt_TimesheetReport)

                    grdReports.DataSource = ldt_TimesheetReport
                    wp_HideGridColumn()

                Case 21
                    lblText.Text = "Leave Details"

                    ' Leave rows come from two sources joined by UNION ALL. The first half takes
                    ' timesheets with a leave set directly (lvID <> 0, notes from tmlvNotes). The
                    ' second takes timesheets tied to a leave request (rlID <> 0, notes from
                    ' rlNotes, leave name through the request). UNION ALL keeps every row, so a
                    ' timesheet carrying both IDs shows once from each half.
                    ws_Query = "SELECT Timesheet.tmDate AS [Date],Employee.empName AS [Employee], " _
                              & "Leave.lvName AS [Leave], '1' AS [No of Days], " _
                              & "sysChild.syscName AS [Status],lvType_syscID,tmlvNotes as [Notes] " _
                              & " FROM (((Timesheet  " _
                              & " LEFT JOIN Leave ON Timesheet.lvID = Leave.lvID)  " _
                              & " LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID) " _
                              & " LEFT JOIN sysChild ON RequestLeave.rlStatus_syscID = sysChild.syscID)  " _
                              & " LEFT JOIN Employee ON Timesheet.empID = Employee.empID " _
                              & " WHERE Timesheet.lvID <> 0 AND Timesheet.empID IN (" & ls_empIDs & ")"

                    lobj_condition.BaseQuery = ws_Query

                    'Conditions are Added based on the date check box value

                    If (dtpfromdate.Checked = True And dtptodate.Checked = False) Then
                        lobj_condition.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpfromdate.Value, Nothing, True)
                    End If

                    If (dtpfromdate.Checked = True And dtptodate.Checked = True) Then
                        lobj_condition.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpfromdate.Value, Nothing, True)
                        lobj_condition.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtptodate.Value, Nothing, True)
                    End If

                    If (dtpfromdate.Checked = False And dtptodate.Checked = True) Then
                        lobj_condition.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtptodate.Value, Nothing, True)
                    End If

                    ' The first half's SQL is read out before the builder is pointed at the second
                    ' SELECT.
                    ws_Query = lobj_condition.GetQuery
                    ' The fragment starts with UNION ALL so it can be appended straight to the
                    ' first query. Its columns must match the first SELECT in count and order.
                    ls_WorkFilter = " UNION ALL SELECT Timesheet.tmDate AS [Date],Employee.empName AS [Employee], " _
                                   & "Leave.lvName AS [Leave],'1' AS [No of Days], " _
                                   & "SysChild.syscName AS [Status],lvType_syscID,rlNotes as [Notes] " _
                                   & " FROM (((Timesheet LEFT JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID) " _
                                   & " LEFT JOIN Leave ON RequestLeave.lvID = Leave.lvID) LEFT JOIN syschild" _
                                   & " ON RequestLeave.rlStatus_syscID = Syschild.syscID) LEFT JOIN Employee ON Timesheet.empID = Employee.empID" _
                                   & " WHERE Timesheet.rlID <> 0 AND Timesheet.empID IN (" & ls_empIDs & ")"

                    ' The same date limits are added for the second half, because each SELECT in a
                    ' UNION needs its own WHERE.
                    lobj_condition.BaseQuery = ls_WorkFilter

                    'Conditions are Added based on the date check box value

                    If (dtpfromdate.Checked = True And dtptodate.Checked = False) Then
                        lobj_condition.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpfromdate.Value, Nothing, True)
                    End If

                    If (dtpfromdate.Checked = True And dtptodate.Checked = True) Then
                        lobj_condition.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpfromdate.Value, Nothing, True)
                        lobj_condition.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtptodate.Value, Nothing, True)
                    End If

                    If (dtpfromdate.Checked = False And dtptodate.Checked = True) Then
                        lobj_condition.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtptodate.Value, Nothing, True)
                    End If

                    ls_WorkFilter = lobj_condition.GetQuery
                    ' ORDER BY comes after the second half, so it sorts the combined result using
                    ' the output aliases Employee and Date from the first SELECT.
                    ws_Query &= ls_WorkFilter & " ORDER BY Employee,Date "


                    clsDataStore.Access.FillStatement(ws_Query, ldt_Report)

                    ' No of Days starts as the text "1" on every row. Rows whose leave type is
                    ' eSysChild.HalfDay are changed to "0.5", and rows with a null type keep "1".
                    For Each r As DataRow In ldt_Report.Rows
                        If Not IsDBNull(r.Item("lvType_syscID")) Then

                            If r.Item("lvType_syscID") = eSysChild.HalfDay Then
                                r.Item("No of Days") = "0.5"
                            End If
                        End If
                    Next

                    grdReports.DataSource = ldt_Report
                    wp_HideGridColumn()

                Case 22

                    lblText.Text = "Leave Summary"

                    ' Starts from each employee's leave entitlement (elvDays per leave type). The
                    ' 0.01 literals only create the Leave Taken and Outstanding columns as numeric
                    ' columns, and the loop overwrites both on every row. lvID and empID are
                    ' selected so the loop can build its count queries.
                    ws_Query = " SELECT Employee.empLeaveEffectiveDate AS [Effective Date],Employee.empName AS [Employee]," _
                               & "Leave.lvName AS [Leave], EmployeeLeave.lvID,EmployeeLeave.elvDays AS [Total Leave]," _
                               & "0.01 AS [Leave Taken],  0.01 AS [Outstanding],Employee.empID" _
                               & " FROM (EmployeeLeave " _
                               & " LEFT JOIN Leave ON EmployeeLeave.lvID = Leave.lvID)" _
                               & " LEFT JOIN Employee ON EmployeeLeave.empID = Employee.empID " _
                               & " WHERE EmployeeLeave.empid IN (" & ls_empIDs & ") ORDER BY empName,Employee.empLeaveEffectiveDate"
                    clsDataStore.Access.FillStatement(ws_Query, ldt_leaveTaken)


                    ' For each entitlement row, three counts are summed: timesheets linked to a
                    ' leave request of this leave type, directly entered full-day leaves, and
                    ' directly entered half days counted as halves. Example: 3 request-linked
                    ' days, 2 full days and 3 half days give 3 + 2 + 1.5 = 6.5 taken; with 12 days
                    ' allowed, Outstanding is 5.5.
                    For Each lrow_LeaveTaken In ldt_leaveTaken.Rows
                        ls_CostingQuery = "SELECT COUNT(Timesheet.rlID) FROM Timesheet " _
                                         & " LEFT JOIN RequestLeave ON RequestLeave.rlID = Timesheet.rlID " _
                                         & " WHERE RequestLeave.lvID = " & lrow_LeaveTaken.Item("lvID") & "" _
                                         & " AND Timesheet.empID = " & lrow_LeaveTaken.Item("empID") & ""

                        ' Plain assignment here resets the running total for each row. IIf
                        ' evaluates both of its arguments, so GetSingleValue runs twice for this
                        ' count, and a DBNull result counts as 0.
                        ldbl_LvTaken = CDbl(IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_CostingQuery)), 0, clsDataStore.Access.GetSingleValue(ls_CostingQuery)))


                        ' Counts direct leaves of this type that are not half days. In SQL a null
                        ' lvType_syscID fails both the <> test here and the = test below, so such
                        ' rows fall into neither count.
                        ls_CostingQuery = "SELECT COUNT(lvID) FROM Timesheet WHERE empID = " & lrow_LeaveTaken.Item("empID") & "" _
                                         & " AND lvID = " & lrow_LeaveTaken.Item("lvID") & " AND lvType_syscID <> " & eSysChild.HalfDay

                        ldbl_LvTaken += IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_CostingQuery)), 0, clsDataStore.Access.GetSingleValue(ls_CostingQuery))


                        ls_CostingQuery = "SELECT COUNT(lvID) FROM Timesheet WHERE empID = " & lrow_LeaveTaken.Item("empID") & "" _
                                         & " AND lvID = " & lrow_LeaveTaken.Item("lvID") & " AND lvType_syscID = " & eSysChild.HalfDay

                        ldbl_Half_Actual = CDbl(IIf(IsDBNull(clsDataStore.Access.GetSingleValue(ls_CostingQuery)), 0, clsDataStore.Access.GetSingleValue(ls_CostingQuery)))

                        ' Half days are halved and rounded to two places, so 3 half days count as
                        ' 1.5.
                        ldbl_Half = Math.Round(ldbl_Half_Actual / 2, 2)

                        ldbl_LvTaken = ldbl_LvTaken + ldbl_Half

                        lrow_LeaveTaken.Item("Leave Taken") = ldbl_LvTaken
                        ' Outstanding is the entitlement minus the days taken, and it goes
                        ' negative when more leave was taken than allowed.
                        lrow_LeaveTaken.Item("Outstanding") = lrow_LeaveTaken.Item("Total Leave") - ldbl_LvTaken
                    Next
                    grdReports.DataSource = ldt_leaveTaken
                    wp_HideGridColumn()

                Case 31
                    lblText.Text = "Holiday List"

                    ' Lists every dated holiday of active holiday lists, ordered by date. The LEFT
                    ' JOIN also keeps a list with no dates as one row with empty date fields.
                    ws_Query = "SELECT Holiday.hlName AS [Holiday List Name],HolidayList.hllDate AS [Date], HolidayList.hllName AS [Name],HolidayList.hllNotes AS [Description] FROM Holiday LEFT JOIN HolidayList" & _
                    " ON Holiday.hlID = HolidayList.hlID" & _
                    " Where hlIsActive = " & BooleanValue(True) & " ORDER BY hllDate"

                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)

                Case 41
                    lblText.Text = "Master Employee"
                    ' Master data for the direct reports of gl_EmpID, inactive employees included.
                    ' No date filter applies.
                    ws_Query = "SELECT empName AS [Name],empAddress AS [Address],empMobileNo AS [Mobile No]," & _
                               " empEmail AS [Email ID],empLoginID AS [Login Name]," & _
                               " empIsActive As [IsActive]" & _
                               " FROM Employee WHERE empReportingMngr_empID = " & gl_EmpID & _
                                " ORDER BY empName"
                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)

                Case 51

                    lblText.Text = "Expense Summary"
                    ' One row per expense header for employees reporting to gl_EmpID, with the
                    ' status name from sysChild.
                    ws_Query = "SELECT expDate AS [Date],empName AS [Employee],Project.PMName AS [Project], Work.WMName AS [Work],Task.tsName AS [Task],Subtask.stsName AS [Subtask], syscName AS [Status], expTotalAmount AS [Total Amount],expDescription AS [Notes] " _
                        & " FROM (((((Expense " _
                        & " LEFT JOIN Employee ON Expense.empID = Employee.empID)" _
                        & " LEFT JOIN Project ON Expense.PMID = Project.PMID)" _
                        & " LEFT JOIN [Work] ON Expense.WMID = Work.WMID)" _
                        & " LEFT JOIN Task ON Expense.tsID = Task.tsID)" _
                        & " LEFT JOIN Subtask ON Expense.stsID = subtask.stsID)" _
                        & " LEFT JOIN sysChild ON Expense.expStatus_syscID = sysChild.syscID " _
                        & " WHERE Employee.empReportingMngr_empID = " & gl_EmpID

                    lobj_condition.BaseQuery = ws_Query

                    'Conditions are Added based on the date check box value

                    If cboEmployee.SelectedValue <> 0 Then
                        ' A specific employee is filtered with an equality condition on
                        ' Expense.empID instead of the ID list. With zero in the combo no employee
                        ' condition is added.
                        lobj_condition.Add("Expense.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                    End If

                    If (dtpfromdate.Checked = True And dtptodate.Checked = False) Then
                        ' Expense dates use the same inclusive from/to pattern as the timesheet
                        ' reports.
                        lobj_condition.Add("expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpfromdate.Value, Nothing, True)
                    End If

                    If (dtpfromdate.Checked = True And dtptodate.Checked = True) Then
                        lobj_condition.Add("expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpfromdate.Value, Nothing, True)
                        lobj_condition.Add("expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtptodate.Value, Nothing, True)
                    End If

                    If (dtpfromdate.Checked = False And dtptodate.Checked = True) Then
                        lobj_condition.Add("expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtptodate.Value, Nothing, True)
                    End If

                    ws_Query = lobj_condition.GetQuery

                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)
                    wp_HideGridColumn()

                Case 52
                    lblText.Text = "Expense Details"

                    ' One row per expense line. Each ExpenseDetail row carries its type name from
                    ' usrChild, its amount and its description beside the header's project
                    ' hierarchy. An expense with no lines still appears once, with empty line
                    ' fields.
                    ws_Query = "SELECT expDate AS [Date],empName AS [Employee],Project.PMName AS [Project], Work.WMName AS [Work],Task.tsName AS [Task]," _
                    & "Subtask.stsName AS [Sub Task], usrcName AS [Expense Type]," _
                    & "exdAmount AS [Amount], exdDescription AS [Description],expDescription AS [Notes] FROM ((((((Expense " _
                    & " LEFT JOIN ExpenseDetail ON Expense.expID = ExpenseDetail.expID)" _
                    & " LEFT JOIN usrChild ON ExpenseDetail.exdType_usrcID = usrChild.usrcID)" _
                    & " LEFT JOIN Employee ON Expense.empID = Employee.empID)" _
                    & " LEFT JOIN Project ON Expense.PMID = Project.PMID)" _
                    & " LEFT JOIN [Work] ON Expense.WMID = Work.WMID)" _
                    & " LEFT JOIN Task ON Expense.tsID = Task.tsID)" _
                    & " LEFT JOIN Subtask ON Expense.stsID = Subtask.stsID WHERE empReportingMngr_empID = " & gl_EmpID

                    lobj_condition.BaseQuery = ws_Query

                    'Conditions are Added based on the date check box value

                    If (dtpfromdate.Checked = True And dtptodate.Checked = False) Then
                        lobj_condition.Add("expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpfromdate.Value, Nothing, True)
                    End If

                    If (dtpfromdate.Checked = True And dtptodate.Checked = True) Then
                        lobj_condition.Add("expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpfromdate.Value, Nothing, True)
                        lobj_condition.Add("expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtptodate.Value, Nothing, True)
                    End If

                    If (dtpfromdate.Checked = False And dtptodate.Checked = True) Then
                        lobj_condition.Add("expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtptodate.Value, Nothing, True)
                    End If

                    ws_Query = lobj_condition.GetQuery

                    grdReports.DataSource = clsDataStore.Access.FillStatement(ws_Query)
                    wp_HideGridColumn()

                Case 53
                    lblText.Text = "Project Summary"

                    ' Hours and cost per project, work, task, sub-task and employee, with the
                    ' designation from usrChild. Total Cost is summed hours times empCostPerHr,
                    ' which is in the GROUP BY so each employee's rate applies to their own hours.
                    ws_Query = "SELECT  Project.PMName AS [Project], Work.WMName AS [Work], Task.tsName AS [Task],Subtask.stsName AS [Sub Task], Emp1.empName AS [Employee],UC.usrcName AS [Designation]," _
                             & " SUM(tmdNoOfHours) AS [No of Hrs Worked],SUM(tmdNoOfHours) * Emp1.empCostPerHr AS [Total Cost]" _
                             & " FROM ((((((TimesheetDetail" _
                             & " LEFT JOIN Timesheet ON TimesheetDetail.tmID=Timesheet.tmID)" _
                             & " LEFT JOIN Project ON Project.PMID=TimesheetDetail.pmID)" _
                             & " LEFT JOIN [Work] ON TimesheetDetail.WMID = Work.WMID)" _
                             & " LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID)" _
                             & " LEFT JOIN Subtask ON TimesheetDetail.stsID = Subtask.stsID)" _
                             & " LEFT JOIN Employee AS Emp1 ON Timesheet.empID = Emp1.empID)" _
                             & " LEFT JOIN UsrChild AS UC ON Emp1.empDesig_usrcID=UC.usrcID " _
                             & " WHERE Timesheet.empID IN (" & ls_empIDs & ") GROUP BY Project.PMName,Work.WMName,Task.tsName,Subtask.stsName,Emp1.empName,UC.usrcName,Emp1.empCostPerHr"

                    lobj_condition.BaseQuery = ws_Query

                    ' No date conditions are added for this report, so GetQuery works on the base
                    ' query alone.
                    ws_Query = lobj_condition.GetQuery
                    ws_Query &= " ORDER BY Emp1.empName"

                    clsDataStore.Access.FillStatement(ws_Query, ldt_TimesheetReport)

                    grdReports.DataSource = ldt_TimesheetReport
                    wp_HideGridColumn()
                Case 54
                    ' Only a chosen employee adds a WHERE on the ID list. For all employees, the
                    ' scope comes from the reporting-manager condition added below.
                    Dim ls_whereCondition As String = ""
                    lblText.Text = "Project Details"

                    If cboEmployee.SelectedValue = 0 Then
                        ls_whereCondition = ""
                    Else
                        ls_whereCondition = " WHERE Timesheet.empID IN (" & ls_empIDs & ")"
                    End If
                    ' Same detail layout as Case 4 plus the designation and a per-row cost of
                    ' tmdNoOfHours times empCostPerHr.
                    ws_Query = "SELECT Timesheet.tmDate AS [Date],  Project.PMName AS [Project], Work.WMName AS [Work], Task.tsName AS [Task],Subtask.stsName AS [Sub Task], Emp1.empName AS [Employee],UC.usrcName AS [Designation], " _
                    & ClsFieldParser.FormatTimeField("TimeSheetDetail.TmdFromTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [From Time]," _
                    & ClsFieldParser.FormatTimeField("TimeSheetDetail.TmdToTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [To Time], " _
                    & " tmdNoOfHours AS [No of Hrs Worked],tmdNoOfHours * Emp1.empCostPerHr AS [Total Cost], tmNotes AS [Notes],TimesheetDetail.tmdtNotes as Description " _
                    & " FROM ((((((TimesheetDetail" _
                    & " LEFT JOIN Timesheet ON TimesheetDetail.tmID=Timesheet.tmID)" _
                    & " LEFT JOIN Project ON Project.PMID=TimesheetDetail.pmID)" _
                    & " LEFT JOIN [Work] ON TimesheetDetail.WMID = Work.WMID)" _
                    & " LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID)" _
                    & " LEFT JOIN Subtask ON TimesheetDetail.stsID = Subtask.stsID)" _
                    & " LEFT JOIN Employee AS Emp1 ON Timesheet.empID = Emp1.empID)" _
                    & " LEFT JOIN UsrChild AS UC ON Emp1.empDesig_usrcID=UC.usrcID " _
                    & ls_whereCondition

                    lobj_condition.BaseQuery = ws_Query

                    ' The reporting-manager condition is added on every run, whether or not a
                    ' specific employee is chosen.
                    lobj_condition.Add("Emp1.empReportingMngr_empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID, Nothing, True)
                    'Conditions are Added based on the date check box value

                    If (dtpfromdate.Checked = True And dtptodate.Checked = False) Then
                        lobj_condition.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpfromdate.Value, Nothing, True)
                    End If

                    If (dtpfromdate.Checked = True And dtptodate.Checked = True) Then
                        lobj_condition.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpfromdate.Value, Nothing, True)
                        lobj_condition.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtptodate.Value, Nothing, True)
                    End If

                    If (dtpfromdate.Checked = False And dtptodate.Checked = True) Then
                        lobj_condition.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtptodate.Value, Nothing, True)
                    End If

                    ws_Query = lobj_condition.GetQuery
                    ' Rows are sorted by employee, then date, after all builder conditions.
                    ws_Query &= " ORDER BY Emp1.empName,Timesheet.tmDate "

                    clsDataStore.Access.FillStatement(ws_Query, ldt_TimesheetReport)

                    grdReports.DataSource = ldt_TimesheetReport
                    wp_HideGridColumn()

            End Select
        Catch ex As Exception
            ' Any failure is shown in a message box and not rethrown, so the caller carries on
            ' normally.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

End Class
