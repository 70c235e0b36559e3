' Builds and runs summary queries for the current employee and shows each result both as a grid
' and as a chart. The tag of the selected tree node picks one of three summaries: timesheet hours
' by project, timesheet hours by task, or expense amounts by type. wp_Query assembles the SQL
' through ClsConditionBuilder, adding optional conditions from the combo box and the two date
' pickers. It then fills two separate tables from the same statement: one feeds the chart, and the
' other feeds the grid, whose third column is rewritten as each row's share of the total. The form
' also enables the PNG export button from a rights check, sets grid column styles, and lets the
' user toggle and drag a floating custom-search group box, where MouseDown records the grab point
' that MouseMove then uses.
Imports Infragistics.Win.UltraWinExplorerBar
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinGrid
Imports Infragistics.Win.UltraWinChart

Partial Public Class frmMyMIS
    Inherits System.Windows.Forms.Form
    Implements IMaster

    ''' <summary>
    ''' Table bound to the chart; wp_Query replaces it with a fresh DataTable on every run, so rows
    ''' from an earlier summary never remain in it.
    ''' </summary>
    Private odt_Table As New DataTable

    ''' <summary>
    ''' Point inside uegbCustomSearch where the left button went down; MouseMove measures drag
    ''' offsets from it, so MouseDown must set it before a drag moves the box.
    ''' </summary>
    Private ptLastClickLocation As Point

    Public Sub New()
        InitializeComponent()
        ' The custom renderer is assigned after InitializeComponent, since the toolbar and the
        ' three context menus exist only once that call has run.
        tsMyMIS.Renderer = New ClsToolbarRenderer
        cmsDateFilter.Renderer = New ClsToolbarRenderer
        cmsQuickDates.Renderer = New ClsToolbarRenderer
        cmsQuickDateQ.Renderer = New ClsToolbarRenderer
    End Sub

#Region "Methods"
    ''' <summary>
    ''' Runs the summary chosen by the selected tree node and binds the result. Each case follows
    ''' the same sequence: build the base SELECT for gl_EmpID, add filters, append GROUP BY,
    ''' optionally append an 'Others' UNION ALL row, fill both tables, then either compute
    ''' percentages or clear the grid and chart when there is nothing to show.
    ''' </summary>
    Private Sub wp_Query()

        Dim lo_SubQuery As String = ""
        Dim lo_cb As New ClsConditionBuilder
        Dim lo_Tag As String
        ' Grid table, filled from the same statement as odt_Table but kept as a separate object.
        Dim lo_dt = New DataTable
        Dim dgvs As New DataGridViewCellStyle
        dgvs.Font = New Font(grdMyMIS.Font.FontFamily, 9.75F, FontStyle.Bold)

        Try
            ' Tag values 1, 2 and 3 choose the summary; any other tag matches no case and leaves
            ' the label, grid and chart as they were. With no node selected, SelectedNode is
            ' Nothing and the resulting exception is reported by the Catch below.
            lo_Tag = tvMyMIS.SelectedNode.Tag
            odt_Table = New DataTable
            Select Case lo_Tag
                Case 1
                    lblGrdName.Text = "Timesheet Project Summary"
                    ' The constant 0.01 AS [%] only reserves a third column in the result; once
                    ' the data is loaded, its value is overwritten in each grid row with that
                    ' row's share of the total hours.
                    ws_Query = "SELECT Project.PMName AS [Project]," & _
                               "SUM(tmdNoOfHours) AS [Hours], 0.01 AS [%]" & _
                               " FROM (TimesheetDetail " & _
                                        " LEFT JOIN Project ON Project.PMID = TimesheetDetail.PMID)" & _
                                        " LEFT JOIN Timesheet ON Timesheet.tmID = TimesheetDetail.tmID " & _
                               " WHERE Timesheet.empID = " & gl_EmpID
                    ' The builder starts from a statement that already ends in a WHERE clause on
                    ' the employee, and each Add below contributes one more condition that
                    ' GetQuery joins onto it.
                    lo_cb.BaseQuery = ws_Query
                    ' Filter by Project
                    If Not cboProject.SelectedValue Then
                        ' Project is not "ALL PROJECTS"
                        If cboProject.SelectedValue <> 0 Then
                            ' A selected value of zero adds no project condition, so all projects
                            ' are summarised.
                            lo_cb.Add("TimesheetDetail.PMID", _
                                        ClsConditionBuilder.ComparisionOperator.Equals, _
                                          ClsConditionBuilder.DataType.NumericType, _
                                            cboProject.SelectedValue, Nothing, True)
                        End If
                    End If

                    ' From Date and To Date Dates Both 
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        ' The three date blocks are mutually exclusive: from only, both, or to
                        ' only. With neither picker checked, no date condition is added and every
                        ' date counts.
                        lo_cb.Add("Timesheet.tmDate", _
                                  ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, _
                                    ClsConditionBuilder.DataType.DateType, _
                                      dtpFromDate.Value, Nothing, True)
                    End If

                    ' To Date 
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        ' With both dates checked, the range is inclusive at both ends because it
                        ' uses GreaterThanEquals and LesserThanEquals.
                        lo_cb.Add("Timesheet.tmDate", _
                                  ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, _
                                    ClsConditionBuilder.DataType.DateType, _
                                      dtpFromDate.Value, Nothing, True)
                        lo_cb.Add("Timesheet.tmDate", _
                                ClsConditionBuilder.ComparisionOperator.LesserThanEquals, _
                                 ClsConditionBuilder.DataType.DateType, _
                                   dtpToDate.Value, Nothing, True)
                    End If

                    ' No From Date But To Date
                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lo_cb.Add("Timesheet.tmDate", _
                                ClsConditionBuilder.ComparisionOperator.LesserThanEquals, _
                                 ClsConditionBuilder.DataType.DateType, _
                                   dtpToDate.Value, Nothing, True)
                    End If

                    ' GetQuery returns the base statement with the collected conditions. GROUP BY
                    ' must follow every condition, so it is appended only after all Add calls are
                    ' done.
                    ws_Query = lo_cb.GetQuery()
                    ws_Query = ws_Query & " GROUP BY TimesheetDetail.PMID,Project.PMName "

                    ' Filter by Project
                    If cboProject.SelectedValue <> 0 Then
                        ' When a specific project is chosen, a second SELECT sums the hours of
                        ' every other project under the label 'Others', so the chart and the
                        ' percentages still cover the employee's full total. A fresh builder is
                        ' needed because the first one already holds the Equals condition, which
                        ' would contradict the NotEquals condition added below.
                        lo_cb = New ClsConditionBuilder
                        ' The 'Others' part repeats the same date conditions as the main query, so
                        ' both parts cover the same period. A change to one set of date blocks
                        ' must be mirrored in the other.
                        lo_SubQuery = "UNION ALL SELECT 'Others' AS [Project]," & _
                                   "SUM(tmdNoOfHours) AS [Hours], 0.01 AS [%] " & _
                                   " FROM (TimesheetDetail LEFT JOIN Project ON Project.PMID = TimesheetDetail.PMID) " & _
                                        " LEFT JOIN Timesheet ON Timesheet.tmID = TimesheetDetail.tmID " & _
                                   " WHERE Timesheet.empID = " & gl_EmpID
                        lo_cb.BaseQuery = lo_SubQuery
                        lo_cb.Add("TimesheetDetail.PMID", _
                                    ClsConditionBuilder.ComparisionOperator.NotEquals, _
                                      ClsConditionBuilder.DataType.NumericType, _
                                        cboProject.SelectedValue, Nothing, True)

                        ' From Date and To Date Dates Both 
                        If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                            lo_cb.Add("Timesheet.tmDate", _
                                      ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, _
                                        ClsConditionBuilder.DataType.DateType, _
                                          dtpFromDate.Value, Nothing, True)
                        End If

                        ' To Date 
                        If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                            lo_cb.Add("Timesheet.tmDate", _
                                      ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, _
                                        ClsConditionBuilder.DataType.DateType, _
                                          dtpFromDate.Value, Nothing, True)
                            lo_cb.Add("Timesheet.tmDate", _
                                    ClsConditionBuilder.ComparisionOperator.LesserThanEquals, _
                                     ClsConditionBuilder.DataType.DateType, _
                                       dtpToDate.Value, Nothing, True)
                        End If

                        ' No From Date But To Date
                        If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                            lo_cb.Add("Timesheet.tmDate", _
                                    ClsConditionBuilder.ComparisionOperator.LesserThanEquals, _
                                     ClsConditionBuilder.DataType.DateType, _
                                       dtpToDate.Value, Nothing, True)
                        End If

                        lo_SubQuery = lo_cb.GetQuery()

                    End If
                    ' lo_SubQuery stays empty when no project is chosen, so the statement is then
                    ' just the grouped main query.
                    ws_Query = ws_Query & lo_SubQuery

                    ' The same statement fills two distinct tables: odt_Table goes to the chart
                    ' and lo_dt to the grid, so the percentages written into the grid cells change
                    ' only lo_dt.
                    clsDataStore.Access.FillStatement(ws_Query, odt_Table)
                    clsDataStore.Access.FillStatement(ws_Query, lo_dt)
                    ' Only the first row is checked. A LEFT JOIN with no matching project yields a
                    ' null name, and that row is relabelled ' - NONE - '. The check uses the count
                    ' of odt_Table because both tables come from the same statement.
                    If odt_Table.Rows.Count > 0 Then
                        If lo_dt.Rows(0).IsNull(0) Then lo_dt.Rows(0)(0) = " - NONE - "
                    End If
                    grdMyMIS.DataSource = lo_dt


                    If odt_Table.Rows.Count > 0 Then
                        Dim ld_Hour As Double
                        Dim row As DataGridViewRow
                        ' Compute skips null hours; when it returns DBNull, the total becomes
                        ' zero. IIf evaluates both branches, so Compute runs twice.
                        ld_Hour = IIf(IsDBNull(odt_Table.Compute("SUM(Hours)", "")), 0, odt_Table.Compute("SUM(Hours)", ""))
                        If odt_Table.Rows.Count > 0 Then
                            If odt_Table.Rows(0).IsNull(0) Then odt_Table.Rows(0)(0) = " - NONE - "
                        End If
                        ucMyMIS.DataSource = odt_Table
                        ' Each grid row's [%] is its hours divided by the total, times 100,
                        ' rounded to two places. Example: rows of 30 and 10 hours give a total of
                        ' 40, so 30 / 40 * 100 = 75 and 10 / 40 * 100 = 25.
                        If ld_Hour <> 0 Then
                            For Each row In grdMyMIS.Rows
                                ' A null hours cell is set to zero first so that the division
                                ' below has a number to work with.
                                If IsDBNull(row.Cells(1).Value) Then row.Cells(1).Value = 0
                                row.Cells(2).Value = Math.Round(((row.Cells(1).Value / ld_Hour) * 100), 2)
                            Next
                            Dim ll_rowCount As Long = grdMyMIS.RowCount - 1
                            ' The text box shows the summed hours, not the number of rows.
                            txtCount.Text = ld_Hour
                        Else
                            ' With a zero total, no share can be computed, so the grid and chart
                            ' are cleared and the chart shows its empty text instead.
                            ucMyMIS.DataSource = Nothing
                            grdMyMIS.DataSource = Nothing
                            ucMyMIS.EmptyChartText = "No Data."
                            txtCount.Text = ""
                        End If
                    Else
                        ' No rows at all: the same clearing as in the zero-total branch.
                        ucMyMIS.DataSource = Nothing
                        grdMyMIS.DataSource = Nothing
                        ucMyMIS.EmptyChartText = "No Data."
                        txtCount.Text = ""
                    End If

                ' Same pipeline as case 1, grouped by task. Here the combo box value is compared
                ' with TimesheetDetail.tsID, both in the Equals filter and in the 'Others'
                ' NotEquals filter.
                Case 2
                    lblGrdName.Text = "Timesheet Task Summary"
                    ws_Query = "SELECT Task.tsName AS [Task]," & _
                               "SUM(tmdNoOfHours) AS [Hours], 0.01 AS [%] " & _
                               " FROM (TimesheetDetail " & _
                                        " LEFT JOIN Task ON Task.tsID = TimesheetDetail.tsID) " & _
                                        " LEFT JOIN Timesheet ON Timesheet.tmID = TimesheetDetail.tmID" & _
                                " WHERE Timesheet.empID = " & gl_EmpID & ""
                    lo_cb.BaseQuery = ws_Query
                    ' Filter by Project
                    If Not cboProject.SelectedValue Then
                        ' Project is not "ALL PROJECTS"
                        If cboProject.SelectedValue <> 0 Then
                            lo_cb.Add("TimesheetDetail.tsID", _
                                        ClsConditionBuilder.ComparisionOperator.Equals, _
                                          ClsConditionBuilder.DataType.NumericType, _
                                            cboProject.SelectedValue, Nothing, True)
                        End If
                    End If

                    ' From Date and To Date Dates Both 
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lo_cb.Add("Timesheet.tmDate", _
                                  ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, _
                                    ClsConditionBuilder.DataType.DateType, _
                                      dtpFromDate.Value, Nothing, True)
                    End If

                    ' To Date 
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lo_cb.Add("Timesheet.tmDate", _
                                  ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, _
                                    ClsConditionBuilder.DataType.DateType, _
                                      dtpFromDate.Value, Nothing, True)
                        lo_cb.Add("Timesheet.tmDate", _
                                ClsConditionBuilder.ComparisionOperator.LesserThanEquals, _
                                 ClsConditionBuilder.DataType.DateType, _
                                   dtpToDate.Value, Nothing, True)
                    End If

                    ' No From Date But To Date
                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lo_cb.Add("Timesheet.tmDate", _
                                ClsConditionBuilder.ComparisionOperator.LesserThanEquals, _
                                 ClsConditionBuilder.DataType.DateType, _
                                   dtpToDate.Value, Nothing, True)
                    End If

                    ' Grouping by both tsID and task name keeps tasks that share a name as
                    ' separate rows.
                    ws_Query = lo_cb.GetQuery()
                    ws_Query = ws_Query & " GROUP BY TimesheetDetail.tsID,Task.tsName "

                    ' Filter by Project
                    If cboProject.SelectedValue <> 0 Then
                        lo_cb = New ClsConditionBuilder
                        lo_SubQuery = " UNION ALL SELECT 'Others' AS [Task]," & _
                                   "SUM(tmdNoOfHours) AS [Hours], 0.01 AS [%] " & _
                                   "  FROM (TimesheetDetail LEFT JOIN Task ON Task.tsID = TimesheetDetail.tsID) " & _
                                        " LEFT JOIN Timesheet ON Timesheet.tmID = TimesheetDetail.tmID " & _
                                   " WHERE Timesheet.empID = " & gl_EmpID & ""
                        ' A fresh builder again, so the NotEquals condition does not sit beside
                        ' the Equals condition of the main query.
                        lo_cb.BaseQuery = lo_SubQuery
                        lo_cb.Add("TimesheetDetail.tsID", _
                                    ClsConditionBuilder.ComparisionOperator.NotEquals, _
                                      ClsConditionBuilder.DataType.NumericType, _
                                        cboProject.SelectedValue, Nothing, True)

                        ' From Date and To Date Dates Both 
                        If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                            lo_cb.Add("Timesheet.tmDate", _
                                      ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, _
                                        ClsConditionBuilder.DataType.DateType, _
                                          dtpFromDate.Value, Nothing, True)
                        End If

                        ' To Date 
                        If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                            lo_cb.Add("Timesheet.tmDate", _
                                      ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, _
                                        ClsConditionBuilder.DataType.DateType, _
                                          dtpFromDate.Value, Nothing, True)
                            lo_cb.Add("Timesheet.tmDate", _
                                    ClsConditionBuilder.ComparisionOperator.LesserThanEquals, _
                                     ClsConditionBuilder.DataType.DateType, _
                                       dtpToDate.Value, Nothing, True)
                        End If

                        ' No From Date But To Date
                        If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                            lo_cb.Add("Timesheet.tmDate", _
                                    ClsConditionBuilder.ComparisionOperator.LesserThanEquals, _
                                     ClsConditionBuilder.DataType.DateType, _
                                       dtpToDate.Value, Nothing, True)
                        End If

                        lo_SubQuery = lo_cb.GetQuery()
                    End If
                    ws_Query = ws_Query & lo_SubQuery

                    ' As in case 1, two fills keep the chart data and the grid data in separate
                    ' tables.
                    clsDataStore.Access.FillStatement(ws_Query, odt_Table)
                    clsDataStore.Access.FillStatement(ws_Query, lo_dt)
                    If odt_Table.Rows.Count > 0 Then
                        If lo_dt.Rows(0).IsNull(0) Then lo_dt.Rows(0)(0) = " - NONE - "
                    End If
                    grdMyMIS.DataSource = lo_dt

                    If odt_Table.Rows.Count > 0 Then
                        Dim ld_Hour As Double
                        Dim row As DataGridViewRow
                        ' Total of the Hours column for the task summary; the percentages below
                        ' use the same formula as in the project summary.
                        ld_Hour = IIf(IsDBNull(odt_Table.Compute("SUM(Hours)", "")), 0, odt_Table.Compute("SUM(Hours)", ""))
                        If odt_Table.Rows.Count > 0 Then
                            If odt_Table.Rows(0).IsNull(0) Then odt_Table.Rows(0)(0) = " - NONE - "
                        End If
                        ucMyMIS.DataSource = odt_Table
                        If ld_Hour <> 0 Then
                            For Each row In grdMyMIS.Rows
                                If IsDBNull(row.Cells(1).Value) Then row.Cells(1).Value = 0
                                row.Cells(2).Value = Math.Round(((row.Cells(1).Value / ld_Hour) * 100), 2)
                            Next
                            Dim ll_rowCount As Long = grdMyMIS.RowCount - 1
                            txtCount.Text = ld_Hour
                        Else
                            ucMyMIS.DataSource = Nothing
                            grdMyMIS.DataSource = Nothing
                            ucMyMIS.EmptyChartText = "No Data."
                            txtCount.Text = ""
                        End If
                    Else
                        ucMyMIS.DataSource = Nothing
                        grdMyMIS.DataSource = Nothing
                        ucMyMIS.EmptyChartText = "No Data."
                        txtCount.Text = ""
                    End If


                ' Expense variant: sums exdAmount per expense type from usrChild, filters dates on
                ' Expense.expDate, and compares the combo box value with usrChild.usrcID.
                Case 3
                    lblGrdName.Text = "Expense Summary"
                    ws_Query = "SELECT usrChild.usrcName AS [Expense Type], " & _
                               "SUM(exdAmount) AS [Amount], 0.01 AS [%] " & _
                               "FROM (ExpenseDetail " & _
                                        " LEFT JOIN usrChild ON usrChild.usrcID = ExpenseDetail.exdType_usrcID)" & _
                                        " LEFT JOIN Expense ON Expense.expID = ExpenseDetail.expID" & _
                            " WHERE Expense.empID = " & gl_EmpID
                    lo_cb.BaseQuery = ws_Query
                    ' Filter by Project
                    If Not cboProject.SelectedValue Then
                        ' Project is not "ALL PROJECTS"
                        If cboProject.SelectedValue <> 0 Then
                            lo_cb.Add("usrChild.usrcID", _
                                        ClsConditionBuilder.ComparisionOperator.Equals, _
                                          ClsConditionBuilder.DataType.NumericType, _
                                            cboProject.SelectedValue, Nothing, True)
                        End If
                    End If

                    ' From Date and To Date Dates Both 
                    If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lo_cb.Add("Expense.expDate", _
                                  ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, _
                                    ClsConditionBuilder.DataType.DateType, _
                                      dtpFromDate.Value, Nothing, True)
                    End If

                    ' To Date 
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lo_cb.Add("Expense.expDate", _
                                  ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, _
                                    ClsConditionBuilder.DataType.DateType, _
                                      dtpFromDate.Value, Nothing, True)
                        lo_cb.Add("Expense.expDate", _
                                ClsConditionBuilder.ComparisionOperator.LesserThanEquals, _
                                 ClsConditionBuilder.DataType.DateType, _
                                   dtpToDate.Value, Nothing, True)
                    End If

                    ' No From Date But To Date
                    If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lo_cb.Add("Expense.expDate", _
                                ClsConditionBuilder.ComparisionOperator.LesserThanEquals, _
                                 ClsConditionBuilder.DataType.DateType, _
                                   dtpToDate.Value, Nothing, True)
                    End If

                    ws_Query = lo_cb.GetQuery()
                    ' Expense.empID is also in GROUP BY, but the WHERE clause fixes it to a single
                    ' employee, so it does not split the groups.
                    ws_Query = ws_Query & " GROUP BY ExpenseDetail.exdType_usrcID,usrChild.usrcName,Expense.empID"

                    ' Filter by Project
                    If cboProject.SelectedValue <> 0 Then
                        lo_cb = New ClsConditionBuilder
                        ' 'Others' here sums the amounts of every expense type other than the
                        ' selected one, within the same date conditions as the main query.
                        lo_SubQuery = " UNION ALL SELECT 'Others' AS [Expense Type], " & _
                                   "SUM(exdAmount) AS [Amount], 0.01 AS [%] " & _
                                   " FROM (ExpenseDetail  LEFT JOIN usrChild ON usrChild.usrcID = ExpenseDetail.exdType_usrcID) " & _
                                        " LEFT JOIN Expense ON Expense.expID = ExpenseDetail.expID " & _
                                   " WHERE Expense.empID = " & gl_EmpID
                        lo_cb.BaseQuery = lo_SubQuery
                        lo_cb.Add("usrChild.usrcID", _
                                    ClsConditionBuilder.ComparisionOperator.NotEquals, _
                                      ClsConditionBuilder.DataType.NumericType, _
                                        cboProject.SelectedValue, Nothing, True)

                        ' From Date and To Date Dates Both 
                        If dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                            lo_cb.Add("Expense.expDate", _
                                      ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, _
                                        ClsConditionBuilder.DataType.DateType, _
                                          dtpFromDate.Value, Nothing, True)
                        End If

                        ' To Date 
                        If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                            lo_cb.Add("Expense.expDate", _
                                      ClsConditionBuilder.ComparisionOperator.GreaterThanEquals, _
                                        ClsConditionBuilder.DataType.DateType, _
                                          dtpFromDate.Value, Nothing, True)
                            lo_cb.Add("Expense.expDate", _
                                    ClsConditionBuilder.ComparisionOperator.LesserThanEquals, _
                                     ClsConditionBuilder.DataType.DateType, _
                                       dtpToDate.Value, Nothing, True)
                        End If

                        ' No From Date But To Date
                        If dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                            lo_cb.Add("Expense.expDate", _
                                    ClsConditionBuilder.ComparisionOperator.LesserThanEquals, _
                                     ClsConditionBuilder.DataType.DateType, _
                                       dtpToDate.Value, Nothing, True)
                        End If

                        lo_SubQuery = lo_cb.GetQuery()
                    End If
                    ws_Query = ws_Query & lo_SubQuery

                    clsDataStore.Access.FillStatement(ws_Query, odt_Table)
                    clsDataStore.Access.FillStatement(ws_Query, lo_dt)
                    If odt_Table.Rows.Count > 0 Then
                        If lo_dt.Rows(0).IsNull(0) Then lo_dt.Rows(0)(0) = " - NONE - "
                    End If
                    grdMyMIS.DataSource = lo_dt

                    If odt_Table.Rows.Count > 0 Then
                        Dim ld_Amt As Double
                        Dim row As DataGridViewRow
                        ' Total of the Amount column. Example: amounts of 120 and 80 give 200, so
                        ' the grid shows 60 and 40 in the [%] column.
                        ld_Amt = IIf(IsDBNull(odt_Table.Compute("SUM(Amount)", "")), 0, odt_Table.Compute("SUM(Amount)", ""))
                        If odt_Table.Rows.Count > 0 Then
                            If odt_Table.Rows(0).IsNull(0) Then odt_Table.Rows(0)(0) = " - NONE - "
                        End If
                        ucMyMIS.DataSource = odt_Table
                        If ld_Amt <> 0 Then
                            For Each row In grdMyMIS.Rows
                                If IsDBNull(row.Cells(1).Value) Then row.Cells(1).Value = 0
                                row.Cells(2).Value = Math.Round(((row.Cells(1).Value / ld_Amt) * 100), 2)
                            Next
                            Dim ll_rowCount As Long = grdMyMIS.RowCount - 1
                            txtCount.Text = ld_Amt
                        Else
                            ucMyMIS.DataSource = Nothing
                            grdMyMIS.DataSource = Nothing
                            ucMyMIS.EmptyChartText = "No Data."
                            txtCount.Text = ""
                        End If
                    Else
                        ucMyMIS.DataSource = Nothing
                        grdMyMIS.DataSource = Nothing
                        ucMyMIS.EmptyChartText = "No Data."
                        txtCount.Text = ""
                    End If


            End Select

        Catch ex As Exception
            ' A failure while building, running or binding the query is only reported. Anything
            ' bound before the failure stays bound.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            lo_cb = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Runs the rights check for module 32 into wb_Export and mirrors the result on the PNG export
    ''' button, which is enabled only when wb_Export is True.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            gp_CheckModuleRights(32, wb_Export)

            If wb_Export = False Then
                tsbExportToPng.Enabled = False
            ElseIf wb_Export = True Then
                tsbExportToPng.Enabled = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Hides the first grid column and gives the next two fixed headers and widths, read-only and
    ''' left aligned. It indexes columns 0 to 2, so the grid needs at least three columns before
    ''' this runs; otherwise the indexer throws and the message box reports it.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        Try
            With grdMyMIS
                .Columns(0).Visible = False

                ' Parameter Type
                .Columns(1).HeaderText = "Parameter Type"
                .Columns(1).Width = 150
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                ' Parameter Name
                .Columns(2).HeaderText = "Parameter Name"
                .Columns(2).Width = 176
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub uegbCustomSearch_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uegbCustomSearch.MouseDown
        Try
            ' Only a left-button press records a grab point; other buttons leave the previous
            ' point in place.
            If e.Button = System.Windows.Forms.MouseButtons.Left Then
                ptLastClickLocation = e.Location
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub uegbCustomSearch_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles uegbCustomSearch.MouseMove
        ' Method Name    : uegbCustomSearch_MouseMove

        Try
            If e.Button = System.Windows.Forms.MouseButtons.Left Then
                ' e.Location is relative to the group box, which moves with each step. Adding the
                ' difference from the grab point keeps that point under the cursor. Example:
                ' grabbed at (20, 10) with the cursor now at (25, 12), the box moves by (5, 2) and
                ' the cursor is again at (20, 10) inside it.
                uegbCustomSearch.Location += e.Location - ptLastClickLocation
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub tsmiCustom_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsmiCustom.Click
        Try
            ' Each click flips the group box between shown and hidden; it is expanded and placed
            ' only when it becomes visible.
            uegbCustomSearch.Visible = Not uegbCustomSearch.Visible
            If uegbCustomSearch.Visible = True Then
                uegbCustomSearch.Expanded = True
                ' The box is placed 950 pixels left of the toolbar's right edge and 10 pixels
                ' below its top, so each reopening discards the position left by an earlier drag.
                uegbCustomSearch.Location = New Point(tsMyMIS.Right - 950, tsMyMIS.Top + 10)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region

End Class
