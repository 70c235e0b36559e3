' Builds the summary reports on this form: it turns the selected tree node, the project and
' employee combos and the two optional dates into a SQL statement, runs it, and shows the result
' in a grid (grdRMMIS) and a chart (ucRMMIS). wp_Query chooses one of three report shapes by the
' node's Tag. It passes the base SELECT and the filters to ClsConditionBuilder, then appends GROUP
' BY/HAVING and, when a project is chosen, a UNION ALL "Others" row. The result goes into the
' form-level odt_Table, which btnEnlarge_Click later hands to frmMISEnlarge. wp_Query must
' therefore run before the enlarge button has any rows to show.
Partial Public Class frmRMMIS
    Inherits System.Windows.Forms.Form
    Implements IMaster

    ''' <summary>
    ''' Rebuilds the report for the selected tree node and writes the form fields ws_Query and
    ''' odt_Table, which other code on the form reads. A Tag other than 1, 2 or 3 matches no Case,
    ''' so odt_Table is left as a fresh empty table and the grid and chart are not touched. Any
    ''' exception, including one from a missing selected node, ends in a message box rather than
    ''' leaving the method.
    ''' </summary>
    Private Sub wp_Query()
        Dim ls_ReportingHead As String
        ' Starts empty, so the later concatenation onto ws_Query adds nothing when no "Others"
        ' part is built.
        Dim ls_Query As String = ""
        ' Collects the base query and its filter conditions. GetQuery returns the combined SQL
        ' text, and a new instance is made for the "Others" part so its conditions do not mix with
        ' the main query's.
        Dim loDA_MIS As New ClsConditionBuilder
        Dim loDT_Table As New DataTable

        Dim lo_style As New DataGridViewCellStyle
        lo_style.Font = New Font(Me.grdRMMIS.Font, FontStyle.Bold)

        Try
            ' The Tag is read into a String and compared against the numeric Case values below,
            ' relying on Visual Basic's implicit conversion. Tag "1" therefore selects Case 1.
            ls_ReportingHead = Me.tvRMMIS.SelectedNode.Tag

            ' A new table is made on every run, so odt_Table never carries rows over from the
            ' previous report.
            odt_Table = New DataTable

            ' Each Case builds the same pieces in the same order: base SELECT, optional filters,
            ' GROUP BY/HAVING, optional "Others" union, fill, then percentages. A change to one
            ' report usually has to be mirrored in the other two.
            Select Case ls_ReportingHead

                ' Hours per project, limited to employees whose reporting manager matches
                ' gl_EmpID.
                Case 1
                    lblGrdName.Text = "Timesheet Project Summary"
                    ' The constant 0.01 AS [%] supplies the third column (cell index 2) that the
                    ' grid loop later overwrites with each row's share of the total.
                    ws_Query = "SELECT Project.PMName AS [Project],SUM(tmdNoOfHours) AS [Hours], 0.01 AS [%] FROM ((TimesheetDetail " & _
                                " LEFT JOIN Project ON Project.PMID = TimesheetDetail.PMID) LEFT JOIN Timesheet ON Timesheet.tmID = TimesheetDetail.tmID) " & _
                                " LEFT JOIN Employee ON Timesheet.empID = Employee.empID "

                    loDA_MIS.BaseQuery = ws_Query

                    ' A filter is added only when the selected value passes both tests, so a combo
                    ' value of 0 adds no condition and every project is included.
                    If Not cboProject.SelectedValue Then
                        If cboProject.SelectedValue <> 0 Then
                            loDA_MIS.Add("TimesheetDetail.PMID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)
                        End If
                    End If
                    If Not cboEmployee.SelectedValue Then
                        If cboEmployee.SelectedValue <> 0 Then
                            loDA_MIS.Add("Employee.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                        End If
                    End If

                    ' The three date branches cover from-only (>=), both (>= and <=) and to-only
                    ' (<=). When neither picker is checked, no date condition is added.
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        loDA_MIS.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        loDA_MIS.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        loDA_MIS.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        loDA_MIS.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If

                    ' GetQuery has to run before GROUP BY is appended, so that every condition
                    ' added above lands ahead of the grouping clause.
                    ws_Query = loDA_MIS.GetQuery

                    ' The manager filter is applied in HAVING, which is why empReportingMngr_empID
                    ' has to appear in the GROUP BY list.
                    ws_Query = ws_Query & " GROUP BY TimesheetDetail.PMID,Project.PMName,Employee.empReportingMngr_empID " & _
                                " HAVING Employee.empReportingMngr_empID = " & gl_EmpID

                    ' Only when a project is chosen does a second row labelled 'Others' get added.
                    ' It sums the hours booked against every other project under the same manager,
                    ' employee and date filters.
                    If cboProject.SelectedValue <> 0 Then
                        loDA_MIS = New ClsConditionBuilder
                        ' This part filters the manager in its own WHERE clause. It selects the
                        ' same three columns in the same order, which UNION ALL needs to append
                        ' its row under the main result.
                        ls_Query = " UNION ALL " & _
                                " SELECT 'Others' AS [Project],SUM(tmdNoOfHours) AS [Hours], 0.01 AS [%] FROM ((TimesheetDetail " & _
                                " LEFT JOIN Project ON Project.PMID = TimesheetDetail.PMID) LEFT JOIN Timesheet ON Timesheet.tmID = TimesheetDetail.tmID) " & _
                                " LEFT JOIN Employee ON Timesheet.empID = Employee.empID " & _
                                " WHERE Employee.empReportingMngr_empID = " & gl_EmpID

                        loDA_MIS.BaseQuery = ls_Query

                        ' NotEquals on the chosen project makes this row the complement of the
                        ' main query's project filter.
                        loDA_MIS.Add("TimesheetDetail.PMID", ClsConditionBuilder.ComparisionOperator.NotEquals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)

                        If Not cboEmployee.SelectedValue Then
                            If cboEmployee.SelectedValue <> 0 Then
                                loDA_MIS.Add("Employee.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                            End If
                        End If

                        ' The date filters repeat the main query's conditions, so the 'Others'
                        ' total covers the same period as the project rows.
                        If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                            loDA_MIS.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        End If
                        If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                            loDA_MIS.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                            loDA_MIS.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                        End If
                        If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                            loDA_MIS.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                        End If

                        ls_Query = loDA_MIS.GetQuery
                    End If
                    ' When no project is chosen, ls_Query is still "" and the main query runs
                    ' alone.
                    ws_Query = ws_Query & ls_Query

                    ' The same SQL fills two tables. odt_Table feeds the chart and the enlarge
                    ' form, while loDT_Table is bound to the grid. The grid's percentage edits are
                    ' written into loDT_Table, and odt_Table keeps 0.01 in its [%] column.
                    ClsDataStore.Access.FillStatement(ws_Query, Me.odt_Table)
                    ClsDataStore.Access.FillStatement(ws_Query, loDT_Table)
                    Me.grdRMMIS.DataSource = loDT_Table


                    ' With no rows, both controls are cleared and the chart shows "No Data."
                    ' instead of an empty plot.
                    If odt_Table.Rows.Count > 0 Then
                        ' Compute returns DBNull when there is nothing to add, for example when
                        ' every Hours value is NULL, and that case is turned into 0. IIf evaluates
                        ' both arguments, so the sum is computed twice.
                        Dim ld_Total As Double = IIf(IsDBNull(odt_Table.Compute("SUM(Hours)", "")) = True, 0, odt_Table.Compute("SUM(Hours)", ""))
                        ' The chart is bound here even if the total later turns out to be 0. In
                        ' that case the Else branch unbinds it again.
                        Me.ucRMMIS.DataSource = odt_Table

                        If ld_Total <> 0 Then
                            For Each loRow As DataGridViewRow In grdRMMIS.Rows
                                ' A NULL sum, such as an 'Others' row with no matching detail
                                ' rows, is set to 0 before the division so that row shows 0%.
                                If IsDBNull(loRow.Cells(1).Value) = True Then
                                    loRow.Cells(1).Value() = 0
                                End If
                                ' Each row's share is its value over the total times 100, rounded
                                ' to two places. With rows of 30 and 10 hours, the total is 40 and
                                ' the cells become 75 and 25.
                                loRow.Cells(2).Value() = Math.Round((loRow.Cells(1).Value / ld_Total) * 100, 2)
                            Next

                            Dim ll_rCount As Long = grdRMMIS.RowCount - 1

                            ' Shows the overall total rounded to two decimals, so 40.126 is
                            ' displayed as 40.13.
                            Me.txtCount.Text = Math.Round(ld_Total, 2)

                            ' Only the first row is checked. A NULL name there, such as hours
                            ' whose project lookup found no match, is relabelled " - NONE - " in
                            ' both tables so the chart and the grid show the same label.
                            If odt_Table.Rows.Count > 0 Then
                                If odt_Table.Rows(0).IsNull(0) = True Then
                                    odt_Table.Rows(0).Item(0) = " - NONE - "
                                End If
                            End If
                            If loDT_Table.Rows.Count > 0 Then
                                If loDT_Table.Rows(0).IsNull(0) = True Then
                                    loDT_Table.Rows(0).Item(0) = " - NONE - "
                                End If
                            End If
                        Else
                            ' A total of zero means every share would divide by zero, so the
                            ' report is cleared in the same way as an empty result.
                            Me.ucRMMIS.DataSource = Nothing
                            Me.grdRMMIS.DataSource = Nothing
                            Me.ucRMMIS.EmptyChartText = "No Data."
                            Me.txtCount.Text = ""
                        End If

                    Else
                        Me.ucRMMIS.DataSource = Nothing
                        Me.grdRMMIS.DataSource = Nothing
                        Me.ucRMMIS.EmptyChartText = "No Data."
                        Me.txtCount.Text = ""
                    End If

                ' Hours per task. It has the same structure as Case 1 with Task in place of
                ' Project.
                Case 2
                    lblGrdName.Text = "Timesheet Task Summary"
                    ws_Query = "SELECT Task.tsName AS [Task],SUM(tmdNoOfHours) AS [Hours], 0.01 AS [%] " & _
                                " FROM ((TimesheetDetail " & _
                                " LEFT JOIN Task ON Task.tsID = TimesheetDetail.tsID) " & _
                                " LEFT JOIN Timesheet ON Timesheet.tmID = TimesheetDetail.tmID)" & _
                                " LEFT JOIN Employee ON Timesheet.empID = Employee.empID"

                    loDA_MIS.BaseQuery = ws_Query

                    ' Here the project combo's selected value is compared with
                    ' TimesheetDetail.tsID, under the same two tests as in Case 1.
                    If Not cboProject.SelectedValue Then
                        If cboProject.SelectedValue <> 0 Then
                            loDA_MIS.Add("TimesheetDetail.tsID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)
                        End If
                    End If
                    If Not cboEmployee.SelectedValue Then
                        If cboEmployee.SelectedValue <> 0 Then
                            loDA_MIS.Add("Employee.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                        End If
                    End If

                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        loDA_MIS.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        loDA_MIS.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        loDA_MIS.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        loDA_MIS.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If

                    ' Conditions are turned into SQL before the task grouping and the manager
                    ' HAVING are appended.
                    ws_Query = loDA_MIS.GetQuery

                    ' Grouping by tsID as well as tsName keeps tasks that share a name as separate
                    ' rows.
                    ws_Query = ws_Query & " GROUP BY TimesheetDetail.tsID,Task.tsName,Employee.empReportingMngr_empID " & _
                                " HAVING Employee.empReportingMngr_empID = " & gl_EmpID

                    ' As in Case 1, the 'Others' row is added only for a non-zero combo value. Its
                    ' NotEquals condition excludes that same tsID.
                    If cboProject.SelectedValue <> 0 Then
                        loDA_MIS = New ClsConditionBuilder
                        ls_Query = " UNION ALL " & _
                                " SELECT 'Others' AS [Task],SUM(tmdNoOfHours) AS [Hours], 0.01 AS [%] " & _
                                " FROM ((TimesheetDetail " & _
                                " LEFT JOIN Task ON Task.tsID = TimesheetDetail.tsID) " & _
                                " LEFT JOIN Timesheet ON Timesheet.tmID = TimesheetDetail.tmID)" & _
                                " LEFT JOIN Employee ON Timesheet.empID = Employee.empID" & _
                                " WHERE Employee.empReportingMngr_empID = " & gl_EmpID

                        loDA_MIS.BaseQuery = ls_Query

                        loDA_MIS.Add("TimesheetDetail.tsID", ClsConditionBuilder.ComparisionOperator.NotEquals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)
                        If Not cboEmployee.SelectedValue Then
                            If cboEmployee.SelectedValue <> 0 Then
                                loDA_MIS.Add("Employee.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                            End If
                        End If

                        If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                            loDA_MIS.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        End If
                        If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                            loDA_MIS.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                            loDA_MIS.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                        End If
                        If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                            loDA_MIS.Add("Timesheet.tmDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                        End If

                        ls_Query = loDA_MIS.GetQuery
                    End If
                    ' The 'Others' union is appended only if it was built above.
                    ws_Query = ws_Query & ls_Query

                    ' The same two-table fill as Case 1: odt_Table for the chart and the enlarge
                    ' form, loDT_Table for the grid's percentage edits.
                    ClsDataStore.Access.FillStatement(ws_Query, Me.odt_Table)
                    ClsDataStore.Access.FillStatement(ws_Query, loDT_Table)
                    Me.grdRMMIS.DataSource = loDT_Table


                    ' Same empty-result handling as Case 1: no rows clears both controls and the
                    ' total box.
                    If odt_Table.Rows.Count > 0 Then
                        Dim ld_Total As Double = IIf(IsDBNull(odt_Table.Compute("SUM(Hours)", "")) = True, 0, odt_Table.Compute("SUM(Hours)", ""))
                        Me.ucRMMIS.DataSource = odt_Table

                        If ld_Total <> 0 Then
                            For Each loRow As DataGridViewRow In grdRMMIS.Rows
                                If IsDBNull(loRow.Cells(1).Value) = True Then
                                    loRow.Cells(1).Value() = 0
                                End If
                                ' Same percentage rule as Case 1. For example, 10 task hours out
                                ' of 30 gives 33.33.
                                loRow.Cells(2).Value() = Math.Round((loRow.Cells(1).Value / ld_Total) * 100, 2)
                            Next

                            Dim ll_rCount As Long = grdRMMIS.RowCount - 1

                            Me.txtCount.Text = Math.Round(ld_Total, 2)

                            ' Relabels a NULL name in the first row of both tables as " - NONE - "
                            ' so that row still has a label.
                            If odt_Table.Rows.Count > 0 Then
                                If odt_Table.Rows(0).IsNull(0) = True Then
                                    odt_Table.Rows(0).Item(0) = " - NONE - "
                                End If
                            End If
                            If loDT_Table.Rows.Count > 0 Then
                                If loDT_Table.Rows(0).IsNull(0) = True Then
                                    loDT_Table.Rows(0).Item(0) = " - NONE - "
                                End If
                            End If
                        Else
                            Me.ucRMMIS.DataSource = Nothing
                            Me.grdRMMIS.DataSource = Nothing
                            Me.ucRMMIS.EmptyChartText = "No Data."
                            Me.txtCount.Text = ""
                        End If

                    Else
                        Me.ucRMMIS.DataSource = Nothing
                        Me.grdRMMIS.DataSource = Nothing
                        Me.ucRMMIS.EmptyChartText = "No Data."
                        Me.txtCount.Text = ""
                    End If

                ' Expense amounts per expense type, taken from usrChild and filtered on expDate
                ' instead of tmDate.
                Case 3
                    lblGrdName.Text = "Expense Summary"
                    ' The value column is [Amount] rather than [Hours], so the Compute call below
                    ' has to name Amount.
                    ws_Query = "SELECT usrChild.usrcName AS [Expense Type], SUM(exdAmount) AS [Amount], 0.01 AS [%]" & _
                                " FROM ((ExpenseDetail " & _
                                " LEFT JOIN usrChild ON usrChild.usrcID = ExpenseDetail.exdType_usrcID)" & _
                                " LEFT JOIN Expense ON Expense.expID = ExpenseDetail.expID)" & _
                                " LEFT JOIN Employee ON Expense.empID = Employee.empID"

                    loDA_MIS.BaseQuery = ws_Query

                    ' For this report the project combo's value is compared with usrChild.usrcID.
                    If Not cboProject.SelectedValue Then
                        If cboProject.SelectedValue <> 0 Then
                            loDA_MIS.Add("usrChild.usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)
                        End If
                    End If
                    If Not cboEmployee.SelectedValue Then
                        If cboEmployee.SelectedValue <> 0 Then
                            loDA_MIS.Add("Employee.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                        End If
                    End If

                    ' Date conditions use Expense.expDate. The same three checked/unchecked
                    ' combinations apply.
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        loDA_MIS.Add("Expense.expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        loDA_MIS.Add("Expense.expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        loDA_MIS.Add("Expense.expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If
                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        loDA_MIS.Add("Expense.expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                    End If

                    ws_Query = loDA_MIS.GetQuery

                    ' Grouping is by type name only, so types whose names match are summed into
                    ' one row.
                    ws_Query = ws_Query & " GROUP BY usrChild.usrcName,Employee.empReportingMngr_empID " & _
                                " HAVING Employee.empReportingMngr_empID = " & gl_EmpID

                    ' The 'Others' row sums the amounts of every type except the selected usrcID.
                    If cboProject.SelectedValue <> 0 Then
                        loDA_MIS = New ClsConditionBuilder
                        ls_Query = " UNION ALL " & _
                                " SELECT 'Others' AS [Expense Type], SUM(exdAmount) AS [Amount], 0.01 AS [%]" & _
                                " FROM ((ExpenseDetail " & _
                                " LEFT JOIN usrChild ON usrChild.usrcID = ExpenseDetail.exdType_usrcID)" & _
                                " LEFT JOIN Expense ON Expense.expID = ExpenseDetail.expID)" & _
                                " LEFT JOIN Employee ON Expense.empID = Employee.empID " & _
                                " WHERE Employee.empReportingMngr_empID = " & gl_EmpID

                        loDA_MIS.BaseQuery = ls_Query

                        loDA_MIS.Add("usrChild.usrcID", ClsConditionBuilder.ComparisionOperator.NotEquals, ClsConditionBuilder.DataType.NumericType, cboProject.SelectedValue, Nothing, True)

                        If Not cboEmployee.SelectedValue Then
                            If cboEmployee.SelectedValue <> 0 Then
                                loDA_MIS.Add("Employee.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboEmployee.SelectedValue, Nothing, True)
                            End If
                        End If

                        If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                            loDA_MIS.Add("Expense.expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                        End If
                        If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                            loDA_MIS.Add("Expense.expDate", ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpFromDate.Value, Nothing, True)
                            loDA_MIS.Add("Expense.expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                        End If
                        If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                            loDA_MIS.Add("Expense.expDate", ClsConditionBuilder.ComparisionOperator.LesserThanEquals, ClsConditionBuilder.DataType.DateType, Me.dtpToDate.Value, Nothing, True)
                        End If

                        ls_Query = loDA_MIS.GetQuery
                    End If
                    ' The 'Others' part is appended only when it was built above. Otherwise
                    ' ls_Query is still "".
                    ws_Query = ws_Query & ls_Query

                    ' The same two-table fill as the other reports: odt_Table for the chart and
                    ' the enlarge form, loDT_Table for the grid.
                    ClsDataStore.Access.FillStatement(ws_Query, Me.odt_Table)
                    ClsDataStore.Access.FillStatement(ws_Query, loDT_Table)
                    Me.grdRMMIS.DataSource = loDT_Table

                    ' Unlike the other two cases, the total is computed before the row-count test.
                    ' On an empty table Compute yields DBNull, which becomes 0, so the order does
                    ' not change the result.
                    Dim ld_Total As Double = IIf(IsDBNull(odt_Table.Compute("SUM(Amount)", "")) = True, 0, odt_Table.Compute("SUM(Amount)", ""))

                    ' With no rows, the chart and the grid are cleared and "No Data." is shown.
                    If odt_Table.Rows.Count > 0 Then
                        Me.ucRMMIS.DataSource = odt_Table

                        If ld_Total <> 0 Then
                            For Each loRow As DataGridViewRow In grdRMMIS.Rows
                                If IsDBNull(loRow.Cells(1).Value) = True Then
                                    loRow.Cells(1).Value() = 0
                                End If
                                ' Amount over total times 100, rounded to two places. With amounts
                                ' of 50 and 150, the cells show 25 and 75.
                                loRow.Cells(2).Value() = Math.Round((loRow.Cells(1).Value / ld_Total) * 100, 2)
                            Next

                            Dim ll_rCount As Long = grdRMMIS.RowCount - 1

                            Me.txtCount.Text = Math.Round(ld_Total, 2)

                            ' The same first-row " - NONE - " relabel is applied to both tables.
                            If odt_Table.Rows.Count > 0 Then
                                If odt_Table.Rows(0).IsNull(0) = True Then
                                    odt_Table.Rows(0).Item(0) = " - NONE - "
                                End If
                            End If
                            If loDT_Table.Rows.Count > 0 Then
                                If loDT_Table.Rows(0).IsNull(0) = True Then
                                    loDT_Table.Rows(0).Item(0) = " - NONE - "
                                End If
                            End If
                        Else
                            Me.ucRMMIS.DataSource = Nothing
                            Me.grdRMMIS.DataSource = Nothing
                            Me.ucRMMIS.EmptyChartText = "No Data."
                            Me.txtCount.Text = ""
                        End If

                    Else
                        ' An empty result clears the report in the same way as a zero total.
                        Me.ucRMMIS.DataSource = Nothing
                        Me.grdRMMIS.DataSource = Nothing
                        Me.ucRMMIS.EmptyChartText = "No Data."
                        Me.txtCount.Text = ""
                    End If
            End Select

        Catch ex As Exception
            ' Any failure while building, running or binding ends here, and the controls keep
            ' whatever state they reached before the error.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the current report in frmMISEnlarge, using the odt_Table filled by the last wp_Query
    ''' run.
    ''' </summary>
    Private Sub btnEnlarge_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        Try
            ' A null SelectedNode throws here and is reported by the Catch below.
            Dim ls_Tags As String = Me.tvRMMIS.SelectedNode.Tag
            ' A Tag of 0 opens nothing. Any other Tag, including values that wp_Query does not
            ' handle, opens the dialog.
            If ls_Tags <> 0 Then

                Dim lo_MIS As New frmMISEnlarge
                lo_MIS.LoadType = "My"
                ' The enlarge form receives odt_Table, not the grid's table, so it gets the [%]
                ' column as originally returned by the query.
                lo_MIS.DataTable = odt_Table
                lo_MIS.Tags = ls_Tags
                ' ShowDialog blocks until the dialog closes, so Dispose runs only after the user
                ' has finished with it.
                lo_MIS.ShowDialog()
                lo_MIS.Dispose()

            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        ' The cursor is reset after the Try block, so it returns to the arrow even when an
        ' exception was caught and shown.
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
