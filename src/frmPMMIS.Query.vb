' Builds and runs one of four summary reports for the form's chart and grid, picking the report
' from the Tag of the selected tree node. For each report, wp_Query assembles a base SQL string
' limited to projects whose Project.empID equals gl_EmpID. It passes that string to a
' ClsConditionBuilder, which appends the project, employee and date filters read from the combo
' boxes and date pickers. It then adds a GROUP BY and, where needed, a UNION ALL arm. The same SQL
' fills two tables: the form field odt_Table, bound to the chart ucPMMIS, and a local table bound
' to the grid grdPMMIS, whose third column is then rewritten as each row's percentage of the
' total.
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.Win.UltraWinGrid.ExcelExport
Imports Infragistics.Excel
Imports System.Management
Imports Infragistics.Win.UltraWinToolbars

Partial Public Class frmPMMIS
    Inherits Form
    Implements IMaster

#Region "Project Management Information System"
    ''' <summary>
    ''' Needs a node selected in tvPMMIS, because its Tag is read first; with no selection the
    ''' failure is raised inside the Try and ends in the message box. Every call rebuilds the query
    ''' from the current control values, replaces odt_Table, and rebinds grdPMMIS, ucPMMIS, txtCount
    ''' and lblGrdName, so nothing from an earlier report is reused.
    ''' </summary>
    Private Sub wp_Query()
        Dim ws_UnionQuery As String = ""
        Dim ws_WhereStatement As String
        Dim obj As New ClsConditionBuilder
        Dim ws_EmpQuery As String
        Dim wdt_dt As New DataTable
        Dim dbRowCount As Double
        Dim TotalRows As Long
        Dim wdr_Row As DataRow

        Dim dCellStyle As New DataGridViewCellStyle
        dCellStyle.Font = New Font(grdPMMIS.Font, FontStyle.Bold)
        Dim dt_DataTable As New DataTable
        Dim ws_EmpID As String
        ws_WhereStatement = ""
        Try

            ' The Tag picks the report below: 1 is project hours, 2 is task hours, 3 is expense
            ' amounts and 4 is the cost split. The Tag is compared late-bound against integer
            ' cases, so a Tag that matches none of them leaves every control as it was.
            ws_EmpID = tvPMMIS.SelectedNode.Tag
            ' A new table on each call keeps rows from a previous report out of this one; each
            ' case fills it and, when there is data, binds it to the chart.
            odt_Table = New DataTable

            'Query to get Employee only for Report Heading

            ws_EmpQuery = "SELECT DISTINCT(EmployeeProject.empID)  FROM EmployeeProject " & _
                    " LEFT JOIN Project ON EmployeeProject.PMID = Project.PMID" & _
                    " WHERE Project.empID = " & gl_EmpID & " UNION ALL  SELECT empID FROM Employee WHERE empID = " & gl_EmpID

            ' Lists the distinct employees on projects whose Project.empID is gl_EmpID, and the
            ' UNION ALL arm adds gl_EmpID itself; the result is stored in dt_DataTable.
            dt_DataTable = clsDataStore.Access.FillStatement(ws_EmpQuery)

            Select Case ws_EmpID
                Case 1

                    ' Project report: one row per project with its summed timesheet hours. The
                    ' constant third column only gives the result a [%] column, which the grid
                    ' loop overwrites later; odt_Table keeps the constant.
                    lblGrdName.Text = "Timesheet Project Summary"
                    ws_Query = "SELECT Project.PMName AS [Project], SUM(tmdNoOfHours) AS [Hours], 0.01 AS [%] " & _
                               " FROM ((TimesheetDetail  " & _
                               " LEFT JOIN Timesheet ON Timesheet.tmID = TimesheetDetail.tmID) LEFT JOIN Employee ON Timesheet.empID = Employee.empID) LEFT JOIN Project ON Project.PMID = TimesheetDetail.PMID" & _
                               " WHERE Project.empID = " & gl_EmpID

                    ' The base query already ends in a WHERE clause. Filters are added to the
                    ' builder after it is set, and GetQuery is read only after every Add, so the
                    ' GROUP BY appended below comes after all the conditions.
                    obj.BaseQuery = ws_Query
                    ' The project filter is added only when both nested tests on
                    ' cboProject.SelectedValue pass, and never when the value is 0.
                    If Not cboProject.SelectedValue Then
                        If cboProject.SelectedValue <> 0 Then
                            obj.Add("TimesheetDetail.PMID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)
                        End If
                    End If
                    ' The employee filter follows the same two nested tests, on
                    ' cboEmployee.SelectedValue, and is likewise skipped for 0.
                    If Not cboEmployee.SelectedValue Then
                        If cboEmployee.SelectedValue <> 0 Then
                            obj.Add("Employee.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                        End If
                    End If
                    ' The three date checks exclude each other: From alone gives a lower bound,
                    ' both give an inclusive range, and To alone gives an upper bound. With
                    ' neither box checked, no date condition is added.
                    If dtpFromDate.Checked And Not dtpToDate.Checked Then
                        obj.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked And dtpToDate.Checked Then
                        obj.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        obj.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    If Not dtpFromDate.Checked And dtpToDate.Checked Then
                        obj.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    ws_Query = obj.GetQuery
                    ' Grouping by PMID as well as PMName keeps two projects with the same name in
                    ' separate rows. Project.empID is grouped so the HAVING clause can test it.
                    ws_Query = ws_Query & " GROUP BY TimesheetDetail.PMID,Project.PMName,Project.empID " & _
                               " HAVING Project.empID = " & gl_EmpID

                    ' When a project is chosen, an 'Others' arm is appended. It sums the hours of
                    ' every other project under the same employee and date filters, so the chart
                    ' sets the chosen project against the rest. Otherwise ws_UnionQuery keeps its
                    ' initial value.
                    If cboProject.SelectedValue <> 0 Then
                        ' A fresh builder keeps the conditions added to the first arm out of this
                        ' one.
                        obj = New ClsConditionBuilder

                        ' This arm has no GROUP BY, so it yields one aggregate row. If nothing
                        ' matches, SUM returns NULL and the grid loop shows 0 for it.
                        ws_UnionQuery = " UNION ALL  SELECT 'Others' AS [Project], SUM(tmdNoOfHours) AS [Hours], 0.01 AS [%] " & _
                                " FROM ((TimesheetDetail  " & _
                                " LEFT JOIN Timesheet ON Timesheet.tmID = TimesheetDetail.tmID) LEFT JOIN Employee ON Timesheet.empID = Employee.empID) LEFT JOIN Project ON Project.PMID = TimesheetDetail.PMID" & _
                                " WHERE Project.empID = " & gl_EmpID

                        obj.BaseQuery = ws_UnionQuery

                        ' NotEquals against the same combo value makes this arm the complement of
                        ' the project filter in the first arm.
                        obj.Add("TimesheetDetail.PMID", ClsConditionBuilder.ComparisionOperator.NotEquals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)

                        If Not cboEmployee.SelectedValue Then
                            If cboEmployee.SelectedValue <> 0 Then
                                obj.Add("Employee.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                            End If
                        End If
                        If dtpFromDate.Checked And Not dtpToDate.Checked Then
                            obj.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        End If

                        If dtpFromDate.Checked And dtpToDate.Checked Then
                            obj.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                            obj.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                        End If

                        If Not dtpFromDate.Checked And dtpToDate.Checked Then
                            obj.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                        End If

                        ws_UnionQuery = obj.GetQuery
                    End If
                    ws_Query = ws_Query & ws_UnionQuery

                    ' The SQL runs twice into separate tables. odt_Table feeds the chart and the
                    ' total, and wdt_dt feeds the grid, so percentages written into grid cells do
                    ' not change the chart's rows.
                    clsDataStore.Access.FillStatement(ws_Query, odt_Table)
                    clsDataStore.Access.FillStatement(ws_Query, wdt_dt)
                    grdPMMIS.DataSource = wdt_dt

                    ' An empty result clears both bindings and shows the chart's empty text
                    ' instead.
                    If odt_Table.Rows.Count > 0 Then
                        ' Compute returns DBNull when every Hours value is null; that is mapped to
                        ' 0 so the division below is skipped. dbRowCount holds the total, not a
                        ' row count: rows of 30 and 10 hours give 40.
                        dbRowCount = IIf(IsDBNull(odt_Table.Compute("SUM(Hours)", "")), 0, odt_Table.Compute("SUM(Hours)", ""))
                        ucPMMIS.DataSource = odt_Table

                        If dbRowCount <> 0 Then
                            ' Each grid row's share is value / total * 100, rounded to two places,
                            ' so 30 and 10 hours out of 40 become 75 and 25. Null values are set
                            ' to 0 first so the division works. The 'Others' row counts in the
                            ' total, so the shares add up to about 100.
                            For Each Row As DataGridViewRow In grdPMMIS.Rows
                                If IsDBNull(Row.Cells(1).Value) Then Row.Cells(1).Value = 0
                                Row.Cells(2).Value = Math.Round(Row.Cells(1).Value / dbRowCount * 100, 2)
                            Next

                            TotalRows = grdPMMIS.RowCount - 1

                            ' txtCount shows the summed value rounded to two places.
                            txtCount.Text = Math.Round(dbRowCount, 2)
                            If odt_Table.Rows.Count > 0 Then
                                ' Only the first row is checked. A null label there, for example
                                ' from a LEFT JOIN that found no project, is shown as " - NONE - "
                                ' in the chart table and the grid table alike.
                                If odt_Table.Rows(0).IsNull(0) Then odt_Table.Rows(0)(0) = " - NONE - "
                            End If
                            If wdt_dt.Rows.Count > 0 Then
                                If wdt_dt.Rows(0).IsNull(0) Then wdt_dt.Rows(0).Item(0) = " - NONE - "
                            End If
                        Else
                            ' A zero total clears the chart and the grid even though rows came
                            ' back, so no percentage is computed from a zero divisor.
                            ucPMMIS.DataSource = Nothing
                            grdPMMIS.DataSource = Nothing
                            ucPMMIS.EmptyChartText = "No Data."
                            txtCount.Text = ""
                        End If
                    Else
                        ucPMMIS.DataSource = Nothing
                        grdPMMIS.DataSource = Nothing
                        ucPMMIS.EmptyChartText = "No Data."
                        txtCount.Text = ""
                    End If

                Case 2
                    ' Task report: one row per task name with its summed hours. Inner joins drop
                    ' timesheet lines that lack a matching project or task, unlike the LEFT JOINs
                    ' in the project report.
                    lblGrdName.Text = "Timesheet Task Summary"
                    ws_Query = "SELECT T.tsName AS [Task],SUM(tmdNoOfHours) AS [Hours], 0.01 AS [%] " & _
                               " FROM ((timesheet th " & _
                               " inner join timesheetdetail td on th.tmid=td.tmid) inner join project p on p.pmid=td.pmid)" & _
                               " inner join task t on t.tsid=td.tsid" & _
                               " WHERE  P.empID = " & gl_EmpID


                    obj.BaseQuery = ws_Query
                    ' In this report the project combo's value is matched against td.tsID, the
                    ' task id column, both here and in the NotEquals of the 'Others' arm.
                    If Not cboProject.SelectedValue Then
                        If cboProject.SelectedValue <> 0 Then
                            obj.Add("td.tsID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)
                        End If
                    End If

                    If Not cboEmployee.SelectedValue Then
                        If cboEmployee.SelectedValue <> 0 Then
                            obj.Add("th.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                        End If
                    End If
                    If dtpFromDate.Checked And Not dtpToDate.Checked Then
                        obj.Add("th.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked And dtpToDate.Checked Then
                        obj.Add("th.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        obj.Add("th.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    If Not dtpFromDate.Checked And dtpToDate.Checked Then
                        obj.Add("th.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    ws_Query = obj.GetQuery

                    ' Grouping only by tsName merges tasks that share a name into one row.
                    ws_Query = ws_Query & " GROUP BY t.tsName "

                    ' This is the same 'Others' arm as in the project report. It is built on a
                    ' fresh builder with the same joins and filters, but the combo's tsID is
                    ' excluded instead of required.
                    If cboProject.SelectedValue <> 0 Then

                        obj = New ClsConditionBuilder

                        ws_UnionQuery = " UNION ALL  SELECT 'Others' AS [Task],SUM(tmdNoOfHours) AS [Hours], 0.01 AS [%] " & _
                              " FROM ((timesheet th " & _
                              " inner join timesheetdetail td on th.tmid=td.tmid) inner join project p on p.pmid=td.pmid)" & _
                              " inner join task t on t.tsid=td.tsid" & _
                              " WHERE  P.empID = " & gl_EmpID

                        obj.BaseQuery = ws_UnionQuery

                        obj.Add("td.tsID", ClsConditionBuilder.ComparisionOperator.NotEquals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)

                        If Not cboEmployee.SelectedValue Then
                            If cboEmployee.SelectedValue <> 0 Then
                                obj.Add("th.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                            End If
                        End If
                        If dtpFromDate.Checked And Not dtpToDate.Checked Then
                            obj.Add("th.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        End If

                        If dtpFromDate.Checked And dtpToDate.Checked Then
                            obj.Add("th.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                            obj.Add("th.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                        End If

                        If Not dtpFromDate.Checked And dtpToDate.Checked Then
                            obj.Add("th.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                        End If

                        ws_UnionQuery = obj.GetQuery
                    End If

                    ws_Query = ws_Query & ws_UnionQuery

                    ' The double fill, the total, the percentage pass and the first-row
                    ' relabelling work the same way as in the project report.
                    clsDataStore.Access.FillStatement(ws_Query, odt_Table)
                    clsDataStore.Access.FillStatement(ws_Query, wdt_dt)
                    grdPMMIS.DataSource = wdt_dt
                    If odt_Table.Rows.Count > 0 Then
                        dbRowCount = IIf(IsDBNull(odt_Table.Compute("SUM(Hours)", "")), 0, odt_Table.Compute("SUM(Hours)", ""))
                        ucPMMIS.DataSource = odt_Table

                        If dbRowCount <> 0 Then
                            For Each Row As DataGridViewRow In grdPMMIS.Rows
                                If IsDBNull(Row.Cells(1).Value) Then Row.Cells(1).Value = 0
                                Row.Cells(2).Value = Math.Round(Row.Cells(1).Value / dbRowCount * 100, 2)
                            Next

                            TotalRows = grdPMMIS.RowCount - 1

                            txtCount.Text = Math.Round(dbRowCount, 2)
                            If odt_Table.Rows.Count > 0 Then
                                If odt_Table.Rows(0).IsNull(0) Then odt_Table.Rows(0)(0) = " - NONE - "
                            End If
                            If wdt_dt.Rows.Count > 0 Then
                                If wdt_dt.Rows(0).IsNull(0) Then wdt_dt.Rows(0).Item(0) = " - NONE - "
                            End If
                        Else
                            ucPMMIS.DataSource = Nothing
                            grdPMMIS.DataSource = Nothing
                            ucPMMIS.EmptyChartText = "No Data."
                            txtCount.Text = ""
                        End If
                    Else
                        ucPMMIS.DataSource = Nothing
                        grdPMMIS.DataSource = Nothing
                        ucPMMIS.EmptyChartText = "No Data."
                        txtCount.Text = ""
                    End If
                Case 3
                    ' Expense report: amounts summed per expense type name, taken from usrChild
                    ' through ExpenseDetail.exdType_usrcID.
                    lblGrdName.Text = "Expense Summary"
                    ws_Query = "SELECT usrChild.usrcName AS [Expense Type], SUM(exdAmount) AS [Amount], 0.01 AS [%]" & _
                               " FROM ((Expense " & _
                               " LEFT JOIN ExpenseDetail ON Expense.expID = ExpenseDetail.expID) " & _
                               " LEFT JOIN usrChild ON usrChild.usrcID = ExpenseDetail.exdType_usrcID ) LEFT JOIN Project ON Project.PMID = Expense.PMID " & _
                               " WHERE Project.empID = " & gl_EmpID

                    ws_Query = ws_Query & ws_WhereStatement
                    obj.BaseQuery = ws_Query
                    ' Here the project combo's value filters usrChild.usrcID, the expense type.
                    ' The employee combo filters Expense.empID, and the dates test
                    ' Expense.expDate.
                    If Not cboProject.SelectedValue Then
                        If cboProject.SelectedValue <> 0 Then
                            obj.Add("usrChild.usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)
                        End If
                    End If
                    If Not cboEmployee.SelectedValue Then
                        If cboEmployee.SelectedValue <> 0 Then
                            obj.Add("Expense.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                        End If
                    End If
                    If dtpFromDate.Checked And Not dtpToDate.Checked Then
                        obj.Add("Expense.expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked And dtpToDate.Checked Then
                        obj.Add("Expense.expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        obj.Add("Expense.expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    If Not dtpFromDate.Checked And dtpToDate.Checked Then
                        obj.Add("Expense.expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    ws_Query = obj.GetQuery
                    ' Grouping is by type name only. Details with no matching type fall into one
                    ' null-named group, which is relabelled only when it comes first.
                    ws_Query = ws_Query & " GROUP BY usrChild.usrcName"

                    ' With a type chosen, the 'Others' arm sums every other type's amount under
                    ' the same employee and date filters.
                    If cboProject.SelectedValue <> 0 Then

                        obj = New ClsConditionBuilder

                        ws_UnionQuery = " UNION ALL  SELECT 'Others' AS [Expense Type], SUM(exdAmount) AS [Amount], 0.01 AS [%]" & _
                               " FROM ((Expense " & _
                               " LEFT JOIN ExpenseDetail ON Expense.expID = ExpenseDetail.expID) " & _
                               " LEFT JOIN usrChild ON usrChild.usrcID = ExpenseDetail.exdType_usrcID ) LEFT JOIN Project ON Project.PMID = Expense.PMID " & _
                               " WHERE Project.empID = " & gl_EmpID

                        ws_UnionQuery = ws_UnionQuery & ws_WhereStatement

                        obj.BaseQuery = ws_UnionQuery

                        obj.Add("usrChild.usrcID", ClsConditionBuilder.ComparisionOperator.NotEquals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)

                        If Not cboEmployee.SelectedValue Then
                            If cboEmployee.SelectedValue <> 0 Then
                                obj.Add("Expense.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                            End If
                        End If
                        If dtpFromDate.Checked And Not dtpToDate.Checked Then
                            obj.Add("Expense.expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        End If

                        If dtpFromDate.Checked And dtpToDate.Checked Then
                            obj.Add("Expense.expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                            obj.Add("Expense.expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                        End If

                        If Not dtpFromDate.Checked And dtpToDate.Checked Then
                            obj.Add("Expense.expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                        End If

                        ws_UnionQuery = obj.GetQuery
                    End If

                    ws_Query = ws_Query & ws_UnionQuery

                    clsDataStore.Access.FillStatement(ws_Query, odt_Table)
                    clsDataStore.Access.FillStatement(ws_Query, wdt_dt)
                    grdPMMIS.DataSource = wdt_dt
                    If odt_Table.Rows.Count > 0 Then
                        ' The total is taken over Amount, this report's value column, so each grid
                        ' percentage is a share of the summed money.
                        dbRowCount = IIf(IsDBNull(odt_Table.Compute("SUM(Amount)", "")), 0, odt_Table.Compute("SUM(Amount)", ""))
                        ucPMMIS.DataSource = odt_Table

                        If dbRowCount <> 0 Then
                            For Each Row As DataGridViewRow In grdPMMIS.Rows
                                If IsDBNull(Row.Cells(1).Value) Then Row.Cells(1).Value = 0
                                Row.Cells(2).Value = Math.Round(Row.Cells(1).Value / dbRowCount * 100, 2)
                            Next

                            TotalRows = grdPMMIS.RowCount - 1

                            txtCount.Text = Math.Round(dbRowCount, 2)
                            If odt_Table.Rows.Count > 0 Then
                                If odt_Table.Rows(0).IsNull(0) Then odt_Table.Rows(0)(0) = " - NONE - "
                            End If
                            If wdt_dt.Rows.Count > 0 Then
                                If wdt_dt.Rows(0).IsNull(0) Then wdt_dt.Rows(0).Item(0) = " - NONE - "
                            End If
                        Else
                            ucPMMIS.DataSource = Nothing
                            grdPMMIS.DataSource = Nothing
                            ucPMMIS.EmptyChartText = "No Data."
                            txtCount.Text = ""
                        End If
                    Else
                        ucPMMIS.DataSource = Nothing
                        grdPMMIS.DataSource = Nothing
                        ucPMMIS.EmptyChartText = "No Data."
                        txtCount.Text = ""
                    End If
                Case 4
                    ' Cost report with two rows. 'Timesheet' is hours multiplied by each
                    ' employee's empCostPerHr, and 'Expense' is the summed expTotalAmount. Only
                    ' task lines with tsIncludeInWrkHrs true count, and the boolean literal comes
                    ' from ClsValueParser.BooleanValue.
                    lblGrdName.Text = "Project Summary"
                    ws_Query = "SELECT 'Timesheet' AS Description,SUM(tmdNoofHours) * empCostPerHr AS Cost, 0.01 AS [%] " & _
                    " FROM (((Timesheet " & _
                    " LEFT JOIN TimesheetDetail ON Timesheet.tmID = TimesheetDetail.tmID) " & _
                    " LEFT JOIN Employee ON Employee.empID = Timesheet.empID) " & _
                    " LEFT JOIN Project ON Project.PMID = TimesheetDetail.PMID) " & _
                    " LEFT JOIN Task ON Task.tsID = TimesheetDetail.tsID " & _
                    " WHERE Project.empID = " & gl_EmpID & " AND tsIncludeInWrkHrs = " & ClsValueParser.BooleanValue(True) & " "

                    obj.BaseQuery = ws_Query
                    ' The project and employee filters here test TimesheetDetail.PMID and
                    ' Employee.empID, and the dates test Timesheet.tmDate.
                    If Not cboProject.SelectedValue Then
                        If cboProject.SelectedValue <> 0 Then
                            obj.Add("TimesheetDetail.PMID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)
                        End If
                    End If
                    If Not cboEmployee.SelectedValue Then
                        If cboEmployee.SelectedValue <> 0 Then
                            obj.Add("Employee.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                        End If
                    End If
                    If dtpFromDate.Checked And Not dtpToDate.Checked Then
                        obj.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked And dtpToDate.Checked Then
                        obj.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        obj.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    If Not dtpFromDate.Checked And dtpToDate.Checked Then
                        obj.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    ws_Query = obj.GetQuery
                    ' The inner query groups by empCostPerHr, which gives one hours-times-rate
                    ' cost for each distinct rate; the outer query sums those into a single
                    ' 'Timesheet' row. For example, 10 hours at 20 and 5 hours at 40 give inner
                    ' costs of 200 and 200, and 400 in the outer row. [%] is in the outer GROUP BY
                    ' so the outer SELECT can return it.
                    ws_Query = "SELECT Description,SUM(Cost) AS Cost,[%] FROM ( " & ws_Query & " GROUP BY empCostPerHr )A GROUP BY Description,[%]"

                    ' Unlike the other reports, the Expense arm is always appended, not only when
                    ' a project is chosen. It requires the chosen project with Equals on
                    ' Expense.PMID instead of excluding it.
                    obj = New ClsConditionBuilder

                    ws_UnionQuery = " UNION ALL  SELECT 'Expense' AS Description,SUM(expTotalAmount) AS Cost,0.01 AS [%]" & _
                            " FROM Expense " & _
                            " LEFT JOIN Project ON Project.PMID = Expense.PMID " & _
                            " WHERE Project.empID = " & gl_EmpID

                    obj.BaseQuery = ws_UnionQuery

                    If Not cboProject.SelectedValue Then
                        If cboProject.SelectedValue <> 0 Then
                            obj.Add("Expense.PMID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)
                        End If
                    End If

                    If Not cboEmployee.SelectedValue Then
                        If cboEmployee.SelectedValue <> 0 Then
                            obj.Add("Expense.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                        End If
                    End If

                    ' The expense arm filters its dates on expDate with the same three From/To
                    ' combinations as the timesheet arm.
                    If dtpFromDate.Checked And Not dtpToDate.Checked Then
                        obj.Add("expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If

                    If dtpFromDate.Checked And dtpToDate.Checked Then
                        obj.Add("expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        obj.Add("expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    If Not dtpFromDate.Checked And dtpToDate.Checked Then
                        obj.Add("expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If

                    ' GetQuery is read after the last Add, and the arm is then attached after the
                    ' outer grouped query, so the UNION combines exactly two result rows.
                    ws_UnionQuery = obj.GetQuery

                    ws_Query = ws_Query & ws_UnionQuery

                    clsDataStore.Access.FillStatement(ws_Query, odt_Table)
                    clsDataStore.Access.FillStatement(ws_Query, wdt_dt)
                    grdPMMIS.DataSource = wdt_dt
                    If odt_Table.Rows.Count > 0 Then
                        ' The total cost covers both rows: with 400 for timesheets and 100 for
                        ' expenses, the grid shows 80 and 20.
                        dbRowCount = IIf(IsDBNull(odt_Table.Compute("SUM(Cost)", "")), 0, odt_Table.Compute("SUM(Cost)", ""))
                        ucPMMIS.DataSource = odt_Table

                        If dbRowCount <> 0 Then
                            For Each Row As DataGridViewRow In grdPMMIS.Rows
                                If IsDBNull(Row.Cells(1).Value) Then Row.Cells(1).Value = 0
                                Row.Cells(2).Value = Math.Round(Row.Cells(1).Value / dbRowCount * 100, 2)
                            Next

                            TotalRows = grdPMMIS.RowCount - 1

                            txtCount.Text = Math.Round(dbRowCount, 2)

                            If odt_Table.Rows.Count > 0 Then
                                If odt_Table.Rows(0).IsNull(0) Then odt_Table.Rows(0)(0) = " - NONE - "
                            End If
                            If wdt_dt.Rows.Count > 0 Then
                                If wdt_dt.Rows(0).IsNull(0) Then wdt_dt.Rows(0).Item(0) = " - NONE - "
                            End If
                        Else
                            ucPMMIS.DataSource = Nothing
                            grdPMMIS.DataSource = Nothing
                            ucPMMIS.EmptyChartText = "No Data."
                            txtCount.Text = ""
                            ' When nothing is shown, this report also empties odt_Table, so the
                            ' chart table keeps no rows of a zero total.
                            odt_Table.Clear()
                        End If
                    Else
                        ucPMMIS.DataSource = Nothing
                        grdPMMIS.DataSource = Nothing
                        ucPMMIS.EmptyChartText = "No Data."
                        txtCount.Text = ""
                        ' The same clearing happens when the query returns no rows at all.
                        odt_Table.Clear()
                    End If
            End Select
        Catch ex As Exception
            ' Any failure while building SQL, reading data or binding is shown in a critical
            ' message box, and the method ends. The controls stay as far as they had been updated
            ' before the failure.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
#End Region

End Class
