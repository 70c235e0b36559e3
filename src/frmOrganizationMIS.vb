' Builds the organization summary on this form from the tag of the selected tree node. wp_Query
' composes an SQL query for one of four reports: hours per project, hours per task, expense amount
' per type, or timesheet cost against expenses. The project, employee and date controls narrow
' each report. ClsConditionBuilder adds each filter as a condition on a base query, and a second
' UNION ALL part can add an 'Others' row or the expense total. The same query text fills two
' tables: the class field odt_Table feeds the chart ucOrgMIS and a local table feeds the grid
' grdOrgMIS, whose percentage column is then computed from the grand total. The total goes to
' txtCount, and an empty or zero result unbinds both controls instead.
Imports SpinSoftKey.SPNO
Imports SpinSoftKey.SPNO.General
Imports SpinSoftKey.SPNO.Private
Imports SpinSoftKey.SPNO.Database

Imports System.ComponentModel
Imports System.Data.OleDb
Imports System.Math
Imports Infragistics.Win.UltraWinChart

Partial Public Class frmOrganizationMIS
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region "Window Procedures"
    ''' <summary>
    ''' Rebuilds the grid, chart and total on each call. The class fields ws_Query and odt_Table are
    ''' overwritten for a recognised tag. Each case takes the same steps: build the grouped,
    ''' filtered query, optionally append a second part, fill both tables, then compute percentages
    ''' from the summed measure column. An exception at any step jumps to the message box, and the
    ''' controls keep whatever state they had reached.
    ''' </summary>
    Private Sub wp_Query()
        ' Grand total of the measure column (hours, amount or cost) over every returned row, and
        ' the divisor for each row's percentage.
        Dim dblCount As Double
        Dim lCount As Long
        Dim dr As DataGridViewRow
        ' One builder collects the conditions of the main query. Cases that need a second SELECT
        ' create a new builder, so the main query's conditions, such as the equality filter on the
        ' chosen item, do not carry over into it.
        Dim objConditionBuilder As ClsConditionBuilder
        Dim strOtherQuery As String = ""
        objConditionBuilder = New ClsConditionBuilder
        ' Local table for the grid. It is filled by its own call with the same query, so
        ' percentages written into grid cells change this table and not the one bound to the
        ' chart.
        Dim dtgrdTable As New DataTable
        Dim gridStyle As New DataGridViewCellStyle
        gridStyle.Font = New Font(grdOrgMIS.Font, FontStyle.Bold)
        Try
            'query to get data forw data grid
            Dim intSelectedTag As String = tvOrgMIS.SelectedNode.Tag
            ' odt_Table is replaced before the case is chosen, so a tag outside 1 to 4 leaves it
            ' empty while the grid, chart, label and total keep their previous content. If no tree
            ' node is selected, SelectedNode is Nothing, and reading its Tag above raises an
            ' exception that the Catch reports.
            odt_Table = New DataTable()
            ' The tag is held as a string and compared with the numeric case values, so the
            ' comparison converts it to a number and a tag of "1" selects Case 1.
            Select Case intSelectedTag
                Case 1
                    'if project summary is selected

                    lblGrdName.Text = "Timesheet Project Summary"
                    ' Hours per project, with TimesheetDetail as the driving table. The LEFT JOINs
                    ' keep detail rows whose project has no match, so their hours still count in a
                    ' group with a null project name. The [%] column is the constant 0.01 in every
                    ' row, and only the grid copy later receives computed percentages.
                    ws_Query = "SELECT Project.PMName AS [Project],SUM(tmdNoOfHours) AS [Hours], 0.01 AS [%] FROM ((TimesheetDetail  LEFT JOIN Project ON Project.PMID = TimesheetDetail.PMID) LEFT JOIN Timesheet ON Timesheet.tmID = TimesheetDetail.tmID)  LEFT JOIN Employee ON Timesheet.empID = Employee.empID "
                    objConditionBuilder.BaseQuery = ws_Query
                    'if project dropdown has value as all
                    If Not cboProject.SelectedValue Then
                        ' Together with the Not test above, this adds the project filter only for
                        ' an integer selection other than 0 and -1. Bitwise, Not 0 is -1 (true)
                        ' and Not -1 is 0 (false), so 0 passes the outer test but fails this one,
                        ' and -1 fails the outer test. For a selection of 5, Not 5 is -6, which is
                        ' true, then 5 <> 0 adds TimesheetDetail.PMID = 5.
                        If cboProject.SelectedValue <> 0 Then
                            objConditionBuilder.Add("TimesheetDetail.PMID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)
                        End If
                    End If
                    'if employee dropdown has value as all
                    If Not cboEmployee.SelectedValue Then
                        ' The employee filter uses the same pair of tests, so an employee value of
                        ' 0 or -1 keeps all employees in the totals.
                        If cboEmployee.SelectedValue <> 0 Then
                            objConditionBuilder.Add("Employee.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                        End If
                    End If
                    'if fromdate and todate selected
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        ' The three date blocks cover from-only, both, and to-only. At most one
                        ' runs, and with neither picker checked no date condition is added. Bounds
                        ' use greater-or-equal and lesser-or-equal, so both chosen dates are
                        ' included.
                        objConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        objConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        objConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)


                    End If
                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        objConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)

                    End If

                    ' The grouping is appended after the builder's text, so every condition lands
                    ' before GROUP BY as SQL requires. Grouping on PMID as well as the name keeps
                    ' two projects that share a name in separate rows.
                    ws_Query = objConditionBuilder.GetQuery()
                    ws_Query = ws_Query & " GROUP BY TimesheetDetail.PMID,Project.PMName "

                    ' A nonzero project selection adds one more row that totals all other projects
                    ' under the same employee and date filters, so the chart shows the chosen
                    ' project against the rest. With 0 selected, strOtherQuery stays empty and
                    ' nothing is appended.
                    If cboProject.SelectedValue <> 0 Then
                        objConditionBuilder = New ClsConditionBuilder
                        ' The 'Others' SELECT aggregates without GROUP BY, so it yields one row
                        ' even when nothing matches, with a null Hours in that case. Its three
                        ' columns line up with the main SELECT, as UNION ALL needs.
                        strOtherQuery = "UNION ALL  SELECT 'Others' AS [Project],SUM(tmdNoOfHours) AS [Hours], 0.01 AS [%] FROM ((TimesheetDetail  LEFT JOIN Project ON Project.PMID = TimesheetDetail.PMID) LEFT JOIN Timesheet ON Timesheet.tmID = TimesheetDetail.tmID)  LEFT JOIN Employee ON Timesheet.empID = Employee.empID "
                        objConditionBuilder.BaseQuery = strOtherQuery
                        ' NotEquals makes this the complement of the equality filter in the main
                        ' query.
                        objConditionBuilder.Add("TimesheetDetail.PMID", ClsConditionBuilder.ComparisionOperator.NotEquals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)
                        'if employee dropdown has value as all
                        If Not cboEmployee.SelectedValue Then
                            If cboEmployee.SelectedValue <> 0 Then
                                objConditionBuilder.Add("Employee.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                            End If
                        End If
                        'if fromdate and todate selected
                        If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                            objConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        End If
                        If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                            objConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                            objConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)


                        End If
                        If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                            objConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)

                        End If

                        ' The builder's text replaces the raw SELECT held in strOtherQuery, so the
                        ' part that gets appended carries its filters.
                        strOtherQuery = objConditionBuilder.GetQuery()
                    End If

                    ' With project 5 and employee 3 chosen, the final text is the grouped query
                    ' for project 5 and employee 3, then UNION ALL and the 'Others' query for
                    ' projects other than 5 with employee 3. That gives at most two rows.
                    ws_Query = ws_Query & strOtherQuery
                    ' Two separate fills with the same text give two independent result sets:
                    ' odt_Table for the chart and dtgrdTable for the grid.
                    clsDataStore.Access.FillStatement(ws_Query, odt_Table)
                    clsDataStore.Access.FillStatement(ws_Query, dtgrdTable)
                    ' The grid is bound before the empty and zero checks so that its Rows
                    ' collection exists for the percentage loop. The checks below unbind it again
                    ' when there is nothing to show.
                    grdOrgMIS.DataSource = dtgrdTable
                    If odt_Table.Rows.Count > 0 Then
                        ' Compute returns DBNull when every Hours value is null, for example when
                        ' the only row is an 'Others' row that matched nothing. That case is
                        ' mapped to 0 and handled as no data. IIf evaluates both arguments, so
                        ' Compute runs twice.
                        dblCount = IIf(IsDBNull(odt_Table.Compute("SUM(Hours)", "")), 0, odt_Table.Compute("SUM(Hours)", ""))
                        ucOrgMIS.DataSource = odt_Table
                        ' A zero total would make every percentage a division by zero, so such a
                        ' result is treated like an empty one.
                        If dblCount <> 0 Then
                            For Each dr In grdOrgMIS.Rows
                                If IsDBNull(dr.Cells(1).Value) Then dr.Cells(1).Value = 0
                                ' Sets each grid row's share of the total, in percent to two
                                ' decimals: hours of 30 and 10 give a total of 40, so the rows get
                                ' 75 and 25. A null measure is set to 0 first so the division has
                                ' a number. In the query's column order, cell 1 is the measure and
                                ' cell 2 is the [%] column.
                                dr.Cells(2).Value = Math.Round(((dr.Cells(1).Value / dblCount) * 100), 2)
                            Next
                            lCount = grdOrgMIS.RowCount - 1
                            ' The total includes any 'Others' row and is rounded to two decimals,
                            ' so 7.5 and 2.25 hours show 9.75.
                            txtCount.Text = Math.Round(dblCount, 2)
                            If odt_Table.Rows.Count > 0 Then
                                ' Only the first row is checked. If its label is null, as for
                                ' hours whose project has no joined row, it shows as " - NONE - "
                                ' in both the chart table and the grid table. This runs after the
                                ' percentage loop, which reads only cells 1 and 2.
                                If odt_Table.Rows(0).IsNull(0) Then
                                    odt_Table.Rows(0)(0) = " - NONE - "
                                End If
                            End If
                            If dtgrdTable.Rows.Count > 0 Then
                                If dtgrdTable.Rows(0).IsNull(0) Then
                                    dtgrdTable.Rows(0)(0) = " - NONE - "
                                End If
                            End If
                        Else
                            ' A zero total unbinds chart and grid and blanks the total, while
                            ' odt_Table keeps its rows here.
                            ucOrgMIS.DataSource = Nothing
                            grdOrgMIS.DataSource = Nothing
                            ucOrgMIS.EmptyChartText = "No Data."
                            txtCount.Text = ""
                        End If
                    Else
                        ' No rows at all: the same clearing, and the chart shows its empty-chart
                        ' text.
                        ucOrgMIS.DataSource = Nothing
                        grdOrgMIS.DataSource = Nothing
                        ucOrgMIS.EmptyChartText = "No Data."
                        txtCount.Text = ""
                    End If

                ' Task summary, taking the same steps as the project summary with task IDs and
                ' names in place of projects.
                Case 2
                    'if taskwise summary is selected
                    lblGrdName.Text = "Timesheet Task Summary"
                    ' Hours per task through the same LEFT JOIN chain, so hours whose task has no
                    ' match group under a null name.
                    ws_Query = "SELECT Task.tsName AS [Task],SUM(tmdNoOfHours) AS [Hours], 0.01 AS [%]  FROM ((TimesheetDetail  LEFT JOIN Task ON Task.tsID = TimesheetDetail.tsID)  LEFT JOIN Timesheet ON Timesheet.tmID = TimesheetDetail.tmID) LEFT JOIN Employee ON Timesheet.empID = Employee.empID"
                    objConditionBuilder.BaseQuery = ws_Query
                    'if task dropdown has value as all
                    If Not cboProject.SelectedValue Then
                        If cboProject.SelectedValue <> 0 Then
                            ' The filter compares cboProject's value with TimesheetDetail.tsID,
                            ' under the same 0 and -1 rules as the project filter.
                            objConditionBuilder.Add("TimesheetDetail.tsID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)
                        End If
                    End If
                    'if employee dropdown has value as all
                    If Not cboEmployee.SelectedValue Then
                        If cboEmployee.SelectedValue <> 0 Then
                            objConditionBuilder.Add("Employee.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                        End If
                    End If
                    'if fromdate and todate selected
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        ' Date filters on Timesheet.tmDate, the same three combinations as in the
                        ' project summary.
                        objConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        objConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        objConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)


                    End If
                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        objConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)

                    End If

                    ws_Query = objConditionBuilder.GetQuery()
                    ' Grouping on tsID as well as the name keeps equally named tasks apart.
                    ws_Query = ws_Query & " GROUP BY TimesheetDetail.tsID,Task.tsName "

                    ' A nonzero selection appends one 'Others' row summing the hours of every
                    ' other task.
                    If cboProject.SelectedValue <> 0 Then
                        objConditionBuilder = New ClsConditionBuilder
                        strOtherQuery = " UNION ALL  SELECT 'Others' AS [Task],SUM(tmdNoOfHours) AS [Hours], 0.01 AS [%]  FROM ((TimesheetDetail  LEFT JOIN Task ON Task.tsID = TimesheetDetail.tsID)  LEFT JOIN Timesheet ON Timesheet.tmID = TimesheetDetail.tmID) LEFT JOIN Employee ON Timesheet.empID = Employee.empID"
                        objConditionBuilder.BaseQuery = strOtherQuery
                        ' The complementary task condition. The employee and date filters below
                        ' repeat the main query's filters, so 'Others' covers the same people and
                        ' period.
                        objConditionBuilder.Add("TimesheetDetail.tsID", ClsConditionBuilder.ComparisionOperator.NotEquals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)
                        'if employee dropdown has value as all
                        If Not cboEmployee.SelectedValue Then
                            If cboEmployee.SelectedValue <> 0 Then
                                objConditionBuilder.Add("Employee.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                            End If
                        End If
                        'if fromdate and todate selected
                        If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                            objConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        End If
                        If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                            objConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                            objConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)


                        End If
                        If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                            objConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)

                        End If
                        strOtherQuery = objConditionBuilder.GetQuery()
                    End If
                    ' With no task chosen, strOtherQuery is empty and only the grouped rows
                    ' remain.
                    ws_Query = ws_Query & strOtherQuery
                    clsDataStore.Access.FillStatement(ws_Query, odt_Table)
                    clsDataStore.Access.FillStatement(ws_Query, dtgrdTable)
                    grdOrgMIS.DataSource = dtgrdTable
                    If odt_Table.Rows.Count > 0 Then
                        ' Total task hours; a null sum is treated as 0.
                        dblCount = IIf(IsDBNull(odt_Table.Compute("SUM(Hours)", "")), 0, odt_Table.Compute("SUM(Hours)", ""))
                        ucOrgMIS.DataSource = odt_Table
                        If dblCount <> 0 Then
                            For Each dr In grdOrgMIS.Rows
                                If IsDBNull(dr.Cells(1).Value) Then dr.Cells(1).Value = 0
                                ' Task percentages use the same formula, so 6 of 24 hours gives
                                ' 25.
                                dr.Cells(2).Value = Math.Round(((dr.Cells(1).Value / dblCount) * 100), 2)
                            Next
                            lCount = grdOrgMIS.RowCount - 1
                            txtCount.Text = Math.Round(dblCount, 2)
                            If odt_Table.Rows.Count > 0 Then
                                If odt_Table.Rows(0).IsNull(0) Then
                                    odt_Table.Rows(0)(0) = " - NONE - "
                                End If
                            End If
                            If dtgrdTable.Rows.Count > 0 Then
                                If dtgrdTable.Rows(0).IsNull(0) Then
                                    dtgrdTable.Rows(0)(0) = " - NONE - "
                                End If
                            End If
                        Else
                            ucOrgMIS.DataSource = Nothing
                            grdOrgMIS.DataSource = Nothing
                            ucOrgMIS.EmptyChartText = "No Data."
                            txtCount.Text = ""
                        End If
                    Else
                        ucOrgMIS.DataSource = Nothing
                        grdOrgMIS.DataSource = Nothing
                        ucOrgMIS.EmptyChartText = "No Data."

                        txtCount.Text = ""
                    End If

                ' Expense summary: amounts per expense type. The type name comes from usrChild
                ' through ExpenseDetail.exdType_usrcID, and the employee and date filters go
                ' through the Expense header row.
                Case 3
                    'if expense category summary selected
                    lblGrdName.Text = "Expense Summary"
                    ' Column 1 here is Amount rather than Hours, which is why the total below uses
                    ' SUM(Amount).
                    ws_Query = "SELECT usrChild.usrcName AS [Expense Type], SUM(exdAmount) AS [Amount], 0.01 AS [%] FROM ((ExpenseDetail  LEFT JOIN usrChild ON usrChild.usrcID = ExpenseDetail.exdType_usrcID) LEFT JOIN Expense ON Expense.expID = ExpenseDetail.expID) LEFT JOIN Employee ON Expense.empID = Employee.empID"
                    objConditionBuilder.BaseQuery = ws_Query
                    'if task dropdown has value as all
                    If Not cboProject.SelectedValue Then
                        If cboProject.SelectedValue <> 0 Then
                            ' Here cboProject's value is compared with usrChild.usrcID, the
                            ' expense type, under the same 0 and -1 rules.
                            objConditionBuilder.Add("usrChild.usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)
                        End If
                    End If

                    'if employee dropdown has value as all
                    If Not cboEmployee.SelectedValue Then
                        If cboEmployee.SelectedValue <> 0 Then
                            objConditionBuilder.Add("Employee.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                        End If
                    End If

                    'if fromdate and todate selected
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        ' Dates come from Expense.expDate on the header of each expense detail.
                        objConditionBuilder.Add("Expense.expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        objConditionBuilder.Add("Expense.expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        objConditionBuilder.Add("Expense.expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)


                    End If
                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        objConditionBuilder.Add("Expense.expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)

                    End If

                    ws_Query = objConditionBuilder.GetQuery()
                    ' Grouping is by name only, so two expense types with the same usrcName are
                    ' summed into one row.
                    ws_Query = ws_Query & " GROUP BY usrChild.usrcName"
                    ' A nonzero selection again adds one 'Others' row, here the amount of all
                    ' other expense types.
                    If cboProject.SelectedValue <> 0 Then
                        objConditionBuilder = New ClsConditionBuilder
                        strOtherQuery = " UNION ALL  SELECT 'Others' AS [Expense Type], SUM(exdAmount) AS [Amount], 0.01 AS [%] FROM ((ExpenseDetail  LEFT JOIN usrChild ON usrChild.usrcID = ExpenseDetail.exdType_usrcID) LEFT JOIN Expense ON Expense.expID = ExpenseDetail.expID) LEFT JOIN Employee ON Expense.empID = Employee.empID"
                        objConditionBuilder.BaseQuery = strOtherQuery


                        ' The complementary type condition. The employee and dates repeat the main
                        ' query's filters, so 'Others' covers the same people and period.
                        objConditionBuilder.Add("usrChild.usrcID", ClsConditionBuilder.ComparisionOperator.NotEquals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)

                        'if employee dropdown has value as all
                        If Not cboEmployee.SelectedValue Then
                            If cboEmployee.SelectedValue <> 0 Then
                                objConditionBuilder.Add("Employee.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                            End If
                        End If

                        'if fromdate and todate selected
                        If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                            objConditionBuilder.Add("Expense.expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        End If
                        If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                            objConditionBuilder.Add("Expense.expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                            objConditionBuilder.Add("Expense.expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)


                        End If
                        If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                            objConditionBuilder.Add("Expense.expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)

                        End If

                        strOtherQuery = objConditionBuilder.GetQuery()
                    End If
                    ' Final expense text: the grouped types, then the 'Others' row when a type was
                    ' chosen.
                    ws_Query = ws_Query & strOtherQuery
                    clsDataStore.Access.FillStatement(ws_Query, odt_Table)
                    clsDataStore.Access.FillStatement(ws_Query, dtgrdTable)
                    grdOrgMIS.DataSource = dtgrdTable
                    If odt_Table.Rows.Count > 0 Then
                        ' The expense total is the sum of Amount: amounts of 150 and 50 give 200,
                        ' and the grid shows 75 and 25.
                        dblCount = IIf(IsDBNull(odt_Table.Compute("SUM(Amount)", "")), 0, odt_Table.Compute("SUM(Amount)", ""))
                        ucOrgMIS.DataSource = odt_Table
                        If dblCount <> 0 Then
                            For Each dr In grdOrgMIS.Rows
                                If IsDBNull(dr.Cells(1).Value) Then dr.Cells(1).Value = 0
                                dr.Cells(2).Value = Math.Round(((dr.Cells(1).Value / dblCount) * 100), 2)
                            Next
                            lCount = grdOrgMIS.RowCount - 1
                            txtCount.Text = Math.Round(dblCount, 2)
                            If odt_Table.Rows.Count > 0 Then
                                If odt_Table.Rows(0).IsNull(0) Then
                                    odt_Table.Rows(0)(0) = " - NONE - "
                                End If
                            End If
                            If dtgrdTable.Rows.Count > 0 Then
                                If dtgrdTable.Rows(0).IsNull(0) Then
                                    dtgrdTable.Rows(0)(0) = " - NONE - "
                                End If
                            End If
                        Else
                            ucOrgMIS.DataSource = Nothing
                            grdOrgMIS.DataSource = Nothing
                            ucOrgMIS.EmptyChartText = "No Data."
                            txtCount.Text = ""
                        End If
                    Else
                        ucOrgMIS.DataSource = Nothing
                        grdOrgMIS.DataSource = Nothing
                        ucOrgMIS.EmptyChartText = "No Data."

                        txtCount.Text = ""
                    End If

                ' Cost summary: compares the cost of logged hours with the total of expenses, as
                ' rows named Timesheet and Expense. Unlike the other cases, the second part is
                ' appended whatever the project selection.
                Case 4
                    'if projectwisesummary selected
                    lblGrdName.Text = "Project Summary"
                    ' Timesheet cost per hourly rate. Hours are summed for each empCostPerHr, with
                    ' the GROUP BY added after the conditions, and multiplied by that rate. Only
                    ' tasks whose tsIncludeINWrkHrs equals the value ClsValueParser.BooleanValue
                    ' gives for True are counted. This base text already carries its own WHERE
                    ' clause before the builder adds its conditions.
                    ws_Query = "SELECT 'Timesheet' AS Description,SUM(tmdNoofHours) * empCostPerHr AS Cost, 0.01 AS [%] " & _
                                " FROM (" & _
                                "((Timesheet  LEFT JOIN TimesheetDetail ON Timesheet.tmID = TimesheetDetail.tmID)  LEFT JOIN Employee ON Employee.empID = Timesheet.empID) " & _
                                " LEFT JOIN Project ON Project.PMID = TimesheetDetail.PMID" & _
                                ")" & _
                                "  LEFT JOIN Task ON Task.tsID = TimesheetDetail.tsID " & _
                                " WHERE tsIncludeINWrkHrs = " & ClsValueParser.BooleanValue(True) & " "
                    objConditionBuilder.BaseQuery = ws_Query
                    'if project dropdown has value as all
                    If Not cboProject.SelectedValue Then
                        If cboProject.SelectedValue <> 0 Then
                            ' Project filter on TimesheetDetail.PMID, with the same 0 and -1
                            ' rules.
                            objConditionBuilder.Add("TimesheetDetail.PMID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)
                        End If
                    End If

                    'if employee dropdown has value as all
                    If Not cboEmployee.SelectedValue Then
                        If cboEmployee.SelectedValue <> 0 Then
                            objConditionBuilder.Add("Employee.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                        End If
                    End If

                    'if fromdate and todate selected
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        ' Timesheet date range on tmDate, as in the hours reports.
                        objConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        objConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        objConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        objConditionBuilder.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)

                    End If

                    ws_Query = objConditionBuilder.GetQuery()
                    ' Groups the filtered query by rate and wraps it as derived table A, whose
                    ' Cost values are summed into one Timesheet row. For example, 10 hours at 20
                    ' and 5 hours at 40 give inner rows of 200 and 200 and an outer Cost of 400.
                    ' [%] is in the outer GROUP BY because it is selected there, and it is the
                    ' same constant in every inner row.
                    ws_Query = "SELECT Description,SUM(Cost) AS Cost,[%] FROM (" & ws_Query & " GROUP BY empCostPerHr )A GROUP BY Description,[%]"

                    ' A fresh builder keeps the timesheet conditions out of the expense part.
                    objConditionBuilder = New ClsConditionBuilder
                    ' The expense side sums expTotalAmount from Expense headers, not detail lines.
                    ' This aggregate has no GROUP BY, so it yields one row, with a null Cost when
                    ' nothing matches.
                    strOtherQuery = " UNION ALL  SELECT 'Expense' AS Description,SUM(expTotalAmount) AS Cost,0.01 AS [%] " & _
                            "FROM Expense  LEFT JOIN Project ON Project.PMID = Expense.PMID "
                    objConditionBuilder.BaseQuery = strOtherQuery
                    'if project dropdown has value as all
                    If Not cboProject.SelectedValue Then
                        If cboProject.SelectedValue <> 0 Then
                            ' The project filter here is on Expense.PMID, the expense header's own
                            ' project.
                            objConditionBuilder.Add("Expense.PMID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)
                        End If
                    End If

                    'if employee dropdown has value as all
                    If Not cboEmployee.SelectedValue Then
                        If cboEmployee.SelectedValue <> 0 Then
                            ' Employee filtering uses Expense.empID directly, since this part
                            ' joins only Project.
                            objConditionBuilder.Add("Expense.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                        End If
                    End If

                    'if fromdate and todate selected
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        ' Expense dates are filtered on expDate with the same inclusive bounds and
                        ' the same three combinations.
                        objConditionBuilder.Add("expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        objConditionBuilder.Add("expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, dtpFromDate.Value, Nothing, True)
                        objConditionBuilder.Add("expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        objConditionBuilder.Add("expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, dtpToDate.Value, Nothing, True)

                    End If

                    strOtherQuery = objConditionBuilder.GetQuery()
                    ' The combined result has a Timesheet row when any hours match, plus the
                    ' Expense row. With 400 in timesheet cost and 100 in expenses, the grid shows
                    ' 80 and 20 and the total reads 500.
                    ws_Query = ws_Query & strOtherQuery
                    clsDataStore.Access.FillStatement(ws_Query, odt_Table)
                    clsDataStore.Access.FillStatement(ws_Query, dtgrdTable)
                    grdOrgMIS.DataSource = dtgrdTable

                    If odt_Table.Rows.Count > 0 Then
                        ' Total cost over both rows. If no timesheet row exists and the Expense
                        ' Cost is null, the sum is null, becomes 0, and is shown as no data.
                        dblCount = IIf(IsDBNull(odt_Table.Compute("SUM(Cost)", "")), 0, odt_Table.Compute("SUM(Cost)", ""))
                        ucOrgMIS.DataSource = odt_Table
                        If dblCount <> 0 Then
                            For Each dr In grdOrgMIS.Rows
                                If IsDBNull(dr.Cells(1).Value) Then dr.Cells(1).Value = 0
                                ' Cost percentages: a timesheet cost of 300 against expenses of
                                ' 100 gives 75 and 25.
                                dr.Cells(2).Value = Math.Round(((dr.Cells(1).Value / dblCount) * 100), 2)
                            Next
                            lCount = grdOrgMIS.RowCount - 1
                            txtCount.Text = Math.Round(dblCount, 2)
                            If odt_Table.Rows.Count > 0 Then
                                If odt_Table.Rows(0).IsNull(0) Then
                                    odt_Table.Rows(0)(0) = " - NONE - "
                                End If
                            End If
                            If dtgrdTable.Rows.Count > 0 Then
                                If dtgrdTable.Rows(0).IsNull(0) Then
                                    dtgrdTable.Rows(0)(0) = " - NONE - "
                                End If
                            End If
                        Else
                            ucOrgMIS.DataSource = Nothing
                            grdOrgMIS.DataSource = Nothing
                            ucOrgMIS.EmptyChartText = "No Data."
                            txtCount.Text = ""
                            ' In this case odt_Table is also emptied, so the class field holds no
                            ' rows after a zero or empty cost result.
                            odt_Table.Clear()

                        End If
                    Else
                        ' No rows from either part: the chart and grid are unbound, and odt_Table
                        ' is cleared as in the zero-total branch.
                        ucOrgMIS.DataSource = Nothing
                        grdOrgMIS.DataSource = Nothing
                        ucOrgMIS.EmptyChartText = "No Data."
                        txtCount.Text = ""
                        odt_Table.Clear()
                    End If

            End Select

        Catch ex As Exception
            ' A failure, such as no selected tree node or an error raised by FillStatement, is
            ' shown with its message under the caption "TimeTracker", and the routine ends.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

End Class
