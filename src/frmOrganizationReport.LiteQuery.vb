' Builds and runs the report queries for the organization report form, choosing one by the numeric
' code in the selected tree node's Tag and binding the result to grdReports. Each timesheet report
' starts from a fixed SELECT and gives it to a ClsConditionBuilder as its base query. It adds
' conditions from the employee, project and task combos and the two checkable date pickers, then
' appends ORDER BY or GROUP BY to the builder's output before running it through
' ClsDataStore.Access. The master and "last timesheet" reports run fixed, unfiltered queries. The
' query text is kept in the form field ws_Query, and a second routine sets the Excel export button
' from the user's module rights.
Option Strict Off
Option Explicit On
Imports System.Data.SqlClient
Imports ZipHelper
Imports Microsoft.Office.Interop
Partial Public Class frmOrganizationReport
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region "Members"
#End Region

#Region "Private Functions"
    ''' <summary>
    ''' Sets the header label, builds the SQL for the chosen report code, fills the grid, and shows
    ''' any error in a message box instead of raising it; a code with no matching Case leaves the
    ''' label and grid unchanged.
    ''' </summary>
    Private Sub wp_Query_Lite()

        Dim lo_ds As New DataTable
        Dim dt_Query As New DataTable
        Dim Dt_Report As New DataTable
        Dim lo_CBuld As New ClsConditionBuilder
        Dim dt_TSDetails As New DataTable
        Dim ls_Qry As String
        Try
            ' The Tag is read as a string; with Option Strict Off, Select Case converts it to a
            ' number when comparing, so a tag of "4" matches Case 4.
            ls_Qry = tvOrgReports.SelectedNode.Tag
            ' Codes 1001, 4, 5, 9 and 6 take the employee and date filters (some also take project
            ' or task), while 51, 52, 54 and 9001 run fixed queries.
            Select Case ls_Qry
                Case 1001
                    lblText.Text = "Timesheet - All Months"
                    ' The inner query collapses a day's detail rows into one row per date,
                    ' employee and notes: earliest start, latest end and total hours. The HAVING
                    ' clause keeps only tasks marked as counting toward work hours. The outer
                    ' query is aliased A, so filters must name A's columns; empID is exposed
                    ' inside A for the employee filter even though the outer list does not show
                    ' it.
                    ws_Query = "SELECT DISTINCT tmDate AS [Date],Employee, " & ClsFieldParser.FormatTimeField("FT", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Time In]," & ClsFieldParser.FormatTimeField("TT", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [Time Out],[No of Hours Worked]" & _
                                " FROM (" & _
                                    " SELECT Timesheet.tmDate,Employee.empName as Employee,Timesheet.empID," & _
                                        " MIN(tmdFromTime) AS FT, MAX(tmdToTime) AS TT," & _
                                        " SUM(tmdNoOfHours) AS [No of Hours Worked] " & _
                                        " FROM ((TimesheetDetail " & _
                                        " LEFT JOIN Timesheet ON TimesheetDetail.tmID = Timesheet.tmID)" & _
                                        " LEFT JOIN Employee ON Timesheet.empID = Employee.empID) " & _
                                    " LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID " & _
                                    " GROUP BY tmDate,Timesheet.empID,Employee.empName,tmNotes," & _
                                    " Task.tsIncludeInWrkHrs " & _
                                    " HAVING Task.tsIncludeInWrkHrs = " & ClsValueParser.BooleanValue(True) & _
                                ")" & _
                                " A "
                    ' Conditions are added to the outer query over A, not inside the grouped
                    ' subquery.
                    lo_CBuld.BaseQuery = ws_Query
                    ' A SelectedValue of 0 adds no condition, so every employee is included; any
                    ' other value becomes an equality test on A.empID.
                    If Me.cboEmployee.SelectedValue <> 0 Then
                        lo_CBuld.Add("A.empID", ClsConditionBuilder.ComparisionOperator.Equals,
                                     ClsConditionBuilder.DataType.NumericType, Me.cboEmployee.SelectedValue, Nothing, True)
                    End If
                    ' The three date blocks are mutually exclusive and cover the checked states:
                    ' from only gives tmDate >= from, to only gives tmDate <= to, and both give an
                    ' inclusive range. With neither checked, no date condition is added.
                    If dtpFromDate.Checked And Not dtpToDate.Checked Then
                        lo_CBuld.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals,
                                     ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                    End If
                    ' For example, from 1 March and to 31 March, both checked, adds two
                    ' conditions, so rows dated on either end date are kept.
                    If dtpFromDate.Checked And dtpToDate.Checked Then
                        lo_CBuld.Add("tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals,
                                     ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        lo_CBuld.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals,
                                     ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If
                    ' With only the to date checked, every earlier timesheet is included, with no
                    ' lower bound.
                    If Not dtpFromDate.Checked And dtpToDate.Checked Then
                        lo_CBuld.Add("tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals,
                                     ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If
                    ' GetQuery returns the base query combined with whatever conditions were
                    ' added; with none added, it is run as written.
                    ws_Query = lo_CBuld.GetQuery()

                    ' This overload fills the passed DataTable, which then becomes the grid's data
                    ' source.
                    ClsDataStore.Access.FillStatement(ws_Query, dt_TSDetails)
                    Me.grdReports.DataSource = dt_TSDetails
                    'Report A ends here from RP_EMP_TS_LIST

                Case 4
                    lblText.Text = "Timesheet Details"
                    ' One row per timesheet detail line. The LEFT JOINs keep detail rows even when
                    ' the project, task or employee lookup has no match, leaving those columns
                    ' empty.
                    Me.ws_Query = " SELECT Timesheet.tmDate AS [Date],Emp1.empName AS [Employee], " & _
                                  " Project.PMName AS [Project], " & _
                                  " Task.tsName AS [Task], " & _
                                  ClsFieldParser.FormatTimeField("TimeSheetDetail.TmdFromTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [From Time]," & _
                                  ClsFieldParser.FormatTimeField("TimeSheetDetail.TmdToTime", ClsFieldParser.TimeFormat.hhmm, ":") & " AS [To Time]," & _
                                  "tmdNoOfHours AS [No of Hrs Worked],TimesheetDetail.tmdtNotes as Notes" & _
                                  " FROM (((TimesheetDetail LEFT JOIN Timesheet ON TimesheetDetail.tmID=Timesheet.tmID)" & _
                                  " LEFT JOIN Project ON TimesheetDetail.pmID = Project.PMID) LEFT JOIN Employee AS Emp1 ON Timesheet.empID = Emp1.empID)" & _
                                  " LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID "
                    lo_CBuld.BaseQuery = ws_Query
                    ' Project and task filters act on the detail row's own pmID and tsID, so the
                    ' same day can appear under several projects or tasks.
                    If Me.cboProject.SelectedValue <> 0 Then
                        lo_CBuld.Add("TimesheetDetail.pmID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, Me.cboProject.SelectedValue, Nothing, True)
                    End If
                    If Me.cboTask.SelectedValue <> 0 Then
                        lo_CBuld.Add("TimesheetDetail.tsID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, Me.cboTask.SelectedValue, Nothing, True)
                    End If
                    If Me.cboEmployee.SelectedValue <> 0 Then
                        lo_CBuld.Add("Timesheet.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, Me.cboEmployee.SelectedValue, Nothing, True)
                    End If
                    If dtpFromDate.Checked And Not dtpToDate.Checked Then
                        lo_CBuld.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked And dtpToDate.Checked Then
                        lo_CBuld.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        lo_CBuld.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If
                    If Not dtpFromDate.Checked And dtpToDate.Checked Then
                        lo_CBuld.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If

                    ' ORDER BY is appended after GetQuery so it follows any conditions the builder
                    ' produced; adding it to the base query would put it ahead of them.
                    Me.ws_Query = lo_CBuld.GetQuery()
                    ' Sorting by employee name then date groups each employee's lines together in
                    ' date order.
                    Me.ws_Query = Me.ws_Query & " ORDER BY Emp1.empName,Timesheet.tmDate "

                    ClsDataStore.Access.FillStatement(ws_Query, dt_TSDetails)
                    grdReports.DataSource = dt_TSDetails
                    'Report B ends here from RP_EMP_TS_DTL_LIST
                Case 5
                    lblText.Text = "Timesheet - Project Summary"
                    ' Totals detail hours per employee, date and project. Task is joined but not
                    ' selected, so the task combo is not used by this report.
                    ws_Query = "SELECT Timesheet.tmDate AS [Date], " & _
                               "Employee.empName AS [Employee Name], " & _
                               "Project.PMName AS [Project], " & _
                               "SUM(TimeSheetDetail.tmdNoOfHours) AS [No of Hours Worked] " & _
                               "FROM (((TimesheetDetail " & _
                               " LEFT JOIN TimeSheet ON Timesheet.tmID = TimeSheetDetail.tmID) " & _
                               " LEFT JOIN Employee ON Timesheet.empID = Employee.empId) " & _
                               " LEFT JOIN Project ON TimeSheetDetail.PMID = Project.PMID) LEFT JOIN Task ON TimesheetDetail.tsID = Task.tsID "

                    'when there are no values selected from the combobox.
                    lo_CBuld.BaseQuery = ws_Query
                    If Me.cboProject.SelectedValue <> 0 Then
                        lo_CBuld.Add("TimesheetDetail.pmID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, Me.cboProject.SelectedValue, Nothing, True)
                    End If
                    If Me.cboEmployee.SelectedValue <> 0 Then
                        lo_CBuld.Add("Timesheet.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, Me.cboEmployee.SelectedValue, Nothing, True)
                    End If
                    If dtpFromDate.Checked And Not dtpToDate.Checked Then
                        lo_CBuld.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked And dtpToDate.Checked Then
                        lo_CBuld.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        lo_CBuld.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If
                    If Not dtpFromDate.Checked And dtpToDate.Checked Then
                        lo_CBuld.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If

                    ws_Query = lo_CBuld.GetQuery()
                    ' GROUP BY is added after the builder's conditions, so the project, employee
                    ' and date filters limit rows before the hours are summed.
                    ws_Query = ws_Query & " GROUP BY  Employee.empName,Timesheet.tmDate, Project.PMName"
                    ' This overload returns the filled table directly, so no local DataTable is
                    ' needed.
                    grdReports.DataSource = ClsDataStore.Access.FillStatement(ws_Query)
                    'REPORT C ends here' from RP_PROJ_DTL_TS

                Case 9
                    lblText.Text = "Timesheet Summary"
                    ' Uses the header-level tmNoOfHours from Timesheet, so it reports one stored
                    ' total per timesheet without joining or summing detail rows.
                    ws_Query = "SELECT tmDate AS [Date],Emp1.empName AS [Employee], tmNoOfHours AS [Total Hours Worked] FROM Timesheet LEFT JOIN Employee AS Emp1 ON Timesheet.empID = Emp1.empID"
                    lo_CBuld.BaseQuery = ws_Query

                    If Me.cboEmployee.SelectedValue <> 0 Then
                        lo_CBuld.Add("Timesheet.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, Me.cboEmployee.SelectedValue, Nothing, True)
                    End If
                    If dtpFromDate.Checked And Not dtpToDate.Checked Then
                        lo_CBuld.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked And dtpToDate.Checked Then
                        lo_CBuld.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        lo_CBuld.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If
                    If Not dtpFromDate.Checked And dtpToDate.Checked Then
                        lo_CBuld.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If
                    ws_Query = lo_CBuld.GetQuery()
                    ' ws_Query here is the same form field as Me.ws_Query, so the ORDER BY added
                    ' here is part of the query run on the next line.
                    Me.ws_Query = ws_Query & " ORDER BY Emp1.empName, tmDate"
                    Me.grdReports.DataSource = ClsDataStore.Access.FillStatement(ws_Query)

                Case 6
                    lblText.Text = "Timesheet - Task Summary"
                    ' Unlike the other timesheet reports, these are INNER JOINs, so a timesheet
                    ' line without a matching employee or task is dropped rather than shown with
                    ' blanks.
                    ws_Query = "SELECT Timesheet.tmDate AS [Date], " & _
                               "Employee.empName AS [Employee Name], " & _
                               "Task.tsName AS [Task],  " & _
                               "SUM(TimeSheetDetail.tmdNoOfHours) AS [No of Hours Worked] " & _
                               "FROM ((Timesheet  " & _
                               "INNER JOIN TimeSheetDetail ON Timesheet.tmID = TimeSheetDetail.tmID)  " & _
                               "INNER JOIN Employee ON Timesheet.empID = Employee.empId)  " & _
                               "INNER JOIN Task ON TimeSheetDetail.tsID = Task.tsID"
                    'when there are no values selected from the combobox.
                    lo_CBuld.BaseQuery = ws_Query
                    If Me.cboTask.SelectedValue <> 0 Then
                        lo_CBuld.Add("TimesheetDetail.tsID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, Me.cboTask.SelectedValue, Nothing, True)
                    End If
                    If Me.cboEmployee.SelectedValue <> 0 Then
                        lo_CBuld.Add("Timesheet.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, Me.cboEmployee.SelectedValue, Nothing, True)
                    End If
                    If dtpFromDate.Checked And Not dtpToDate.Checked Then
                        lo_CBuld.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked And dtpToDate.Checked Then
                        lo_CBuld.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        lo_CBuld.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If
                    If Not dtpFromDate.Checked And dtpToDate.Checked Then
                        lo_CBuld.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If
                    ws_Query = lo_CBuld.GetQuery()
                    ' empCostPerHr is in the GROUP BY but not selected; since the cost belongs to
                    ' the employee, it does not split any employee's totals.
                    Me.ws_Query = Me.ws_Query & " GROUP BY  Employee.empName,Timesheet.tmDate,  Task.tsName,Employee.empCostPerHr "
                    Me.grdReports.DataSource = ClsDataStore.Access.FillStatement(Me.ws_Query)

                Case 51
                    lblText.Text = "Master - Employee"
                    ' Master lists ignore the combo and date filters; only this one sets a sort
                    ' order, by name.
                    ws_Query = "SELECT empName AS [Name],empAddress AS [Address], empNotes AS [Notes], empLoginID AS [Login Name], " & _
                                "empIsActive As [IsActive] FROM Employee  ORDER BY empName "
                    grdReports.DataSource = ClsDataStore.Access.FillStatement(ws_Query)

                Case 52
                    lblText.Text = "Master - Task"
                    ' No ORDER BY, so rows come back in whatever order the database returns them.
                    ws_Query = "SELECT tsName AS [Task],tsDescription AS [Description], tsIsActive AS [Is Active]  FROM Task"
                    grdReports.DataSource = ClsDataStore.Access.FillStatement(ws_Query)

                Case 54
                    lblText.Text = "Master - Project"
                    ws_Query = "SELECT PMName AS [Project],  PMDescription AS [Description] FROM Project"
                    grdReports.DataSource = ClsDataStore.Access.FillStatement(ws_Query)

                Case 9001
                    lblText.Text = "Others - Last Timesheet Entered"
                    ' The LEFT JOIN from Employee keeps active employees who have no timesheets,
                    ' and their Last Timesheet is null. The active test uses the true value as
                    ' written by ClsValueParser.BooleanValue.
                    ws_Query = "SELECT empName AS [Employee Name], MAX(tmDate) AS [Last Timesheet] FROM " & _
                                "Employee LEFT JOIN Timesheet ON Employee.empId=Timesheet.empID WHERE empIsActive = " & ClsValueParser.BooleanValue(True) & " GROUP BY empName"
                    grdReports.DataSource = ClsDataStore.Access.FillStatement(ws_Query)

            End Select

        Catch ex As Exception
            ' Errors from the query, the builder or the combo comparisons all end here; the grid
            ' keeps its earlier data unless the failure came after the new data source was set.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Enables or disables the Excel export button from the current profile's rights and reports
    ''' any error in a message box.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()

        Try

            ' A profile ID of -1 skips the rights check, leaving the export button in the state it
            ' already had.
            If ObjectForm.gl_ProfileID <> -1 Then
                'this is to check whether the Excel exporting option is rights are allocated to user.

                gp_CheckModuleRights(22, wb_Export)
                ' wb_Export is read after gp_CheckModuleRights(22, wb_Export) has run, and the
                ' button's Enabled state is set from it.
                If (Me.wb_Export = False) Then
                    Me.btnExportExcel.Enabled = False
                ElseIf wb_Export Then
                    Me.btnExportExcel.Enabled = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

End Class
