' Loads the signed-in employee's timesheet summary into a maximized dashboard form: labels for
' hours and project counts, and pie charts. On load, wp_Fill runs a fixed sequence of fill
' routines. Each routine builds SQL through ClsConditionBuilder, limits it to the current employee
' (gl_EmpID) and a date range, and reads the result through clsDataStore.Access. Each routine
' switches to the wait cursor and back, and catches its own errors. A failed query therefore shows
' a message box and the sequence moves on to the next routine.
#Region " Imports statements "
Imports Infragistics.Win.UltraWinSchedule
Imports Infragistics.Win.UltraWinTabControl
#End Region

Partial Public Class frmMyDashboard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Chart controls declared WithEvents so Handles clauses can bind to their events;
    ''' ucTdyPieChartTask is bound to a query result below.
    ''' </summary>
    Private WithEvents ucMnthPieChartTask As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ucMnthPieChartProject As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents chtTimesheet As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ucTdyPieChartTask As Infragistics.Win.UltraWinChart.UltraChart
    Private WithEvents ucTdyPieChartProject As Infragistics.Win.UltraWinChart.UltraChart

    ''' <summary>
    ''' Clears the shared objfrmMyDashboard reference so it no longer points to the form being
    ''' closed.
    ''' </summary>
    Private Sub frmMyDashboard_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        Me.Cursor = Cursors.WaitCursor
        Try
            objfrmMyDashboard = Nothing
        Catch ex As Exception : MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub frmMyDashboard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            Me.WindowState = FormWindowState.Maximized
            ' Labels are blanked before filling, so a routine whose query fails leaves its label
            ' empty rather than showing designer text.
            Me.lblTdyProjectCount.Text = ""
            Me.lblTdyProjectHours.Text = ""
            Me.lblTdySumHours.Text = ""
            Me.lblMnthProjectCount.Text = ""
            Me.lblMnthProjectHours.Text = ""
            Me.lblMnthSumHours.Text = ""
            ' Shows a three-letter month and four-digit year for the current date.
            Me.lblCurrMonth.Text = Format(Today.Date, "MMM yyyy")
            Me.lblUserName.Text = gs_EmpName
            Call wp_Fill()
            ' The month tab is selected only after every fill routine has run.
            Me.utcMyDashboard.Tabs("tbThisMonth").Selected = True
        Catch ex As Exception : MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Runs the today routines, then the month routines, then the timesheet chart. Each callee
    ''' handles its own exceptions, so this outer Catch only sees errors that escape them.
    ''' </summary>
    Private Sub wp_Fill()
        Try
            Call wp_Fill_TodayEmployeeHours()
            Call wp_Fill_TodayProjectCount()
            Call wp_Fill_TodayProjectHours()
            Call wp_Fill_Piechart_TodayTasks()
            Call wp_Fill_Piechart_TodayProjects()
            Call wp_Fill_MonthEmployeeHours()
            Call wp_Fill_MonthProjectCount()
            Call wp_Fill_MonthProjectHours()
            Call wp_Fill_Piechart_MonthTasks()
            Call wp_Fill_Piechart_MonthProjects()
            Call wp_Fill_TimesheetChart()
        Catch ex As Exception : MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Sums the header-level tmNoOfHours in Timesheet for today's range and the current employee.
    ''' </summary>
    Private Sub wp_Fill_TodayEmployeeHours()
        Me.Cursor = Cursors.WaitCursor
        Dim ldt_DateF As DateTime
        Dim ldt_DateT As DateTime
        Try
            Dim L_oConBuilder As New ClsConditionBuilder()
            ' Supplies the from and to bounds of today into ldt_DateF and ldt_DateT, which the
            ' Between condition uses.
            clsApp.DatePeriod.Current.Today(ldt_DateF, ldt_DateT)
            Dim l_sExec As String
            Dim l_obj As Object

            l_sExec = "SELECT SUM(tmNoOfHours) from Timesheet "
            L_oConBuilder.BaseQuery = l_sExec
            L_oConBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_DateF, ldt_DateT, True)
            L_oConBuilder.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID, Nothing, True)
            l_sExec = L_oConBuilder.GetQuery()
            l_obj = clsDataStore.Access.GetSingleValue(l_sExec)
            ' SQL SUM returns NULL when no rows match, so DBNull is turned into 0 before it is
            ' shown.
            If IsDBNull(l_obj) = True Then l_obj = 0
            L_oConBuilder = Nothing

            ' Shows the bare number with no unit, unlike the project-hours label.
            Me.lblTdySumHours.Text = l_obj
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Fill_TodayProjectCount()
        Me.Cursor = Cursors.WaitCursor
        Dim ldt_DateF As DateTime
        Dim ldt_DateT As DateTime
        Try
            Dim L_oConBuilder As New ClsConditionBuilder()
            clsApp.DatePeriod.Current.Today(ldt_DateF, ldt_DateT)
            Dim l_sExec As String
            Dim l_obj As Object

            ' The inner query lists each project once. Wrapping it in COUNT(*) below counts
            ' distinct projects: detail rows with pmid 5, 5 and 7 give 2.
            l_sExec = "SELECT DISTINCT(pmid) FROM (Timesheet t INNER JOIN Timesheetdetail td ON t.tmid=td.tmid)"
            L_oConBuilder.BaseQuery = l_sExec
            L_oConBuilder.Add("tmdate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_DateF, ldt_DateT, True)
            ' pmID > 0 leaves out detail rows not tied to a project.
            L_oConBuilder.Add("pmID", ClsConditionBuilder.ComparisionOperator.GreaterThan, ClsConditionBuilder.DataType.NumericType, 0, Nothing, True)
            L_oConBuilder.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID, Nothing, True)

            ' The derived table needs an alias, here T, for the outer SELECT to be accepted.
            l_sExec = "SELECT COUNT(*) FROM (" & L_oConBuilder.GetQuery() & ") as T"
            l_obj = clsDataStore.Access.GetSingleValue(l_sExec)
            L_oConBuilder = Nothing

            If IsDBNull(l_obj) = True Then l_obj = 0
            Me.lblTdyProjectCount.Text = l_obj
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Fill_TodayProjectHours()
        Me.Cursor = Cursors.WaitCursor
        Dim ldt_DateF As DateTime
        Dim ldt_DateT As DateTime
        Try
            Dim L_oConBuilder As New ClsConditionBuilder()
            clsApp.DatePeriod.Current.Today(ldt_DateF, ldt_DateT)
            Dim l_sExec As String
            Dim l_obj As Object

            ' Sums detail-level tmdNoOfHours for project rows only (pmid > 0). The result can
            ' differ from the header total shown in lblTdySumHours.
            l_sExec = "SELECT SUM(tmdNoOfHours) from Timesheet t INNER JOIN TimesheetDetail td on t.tmID=td.tmID "
            L_oConBuilder.BaseQuery = l_sExec
            L_oConBuilder.Add("tmdate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_DateF, ldt_DateT, True)
            L_oConBuilder.Add("pmid", ClsConditionBuilder.ComparisionOperator.GreaterThan, ClsConditionBuilder.DataType.NumericType, 0, Nothing, True)
            L_oConBuilder.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID, Nothing, True)
            l_sExec = L_oConBuilder.GetQuery()
            l_obj = clsDataStore.Access.GetSingleValue(l_sExec)

            L_oConBuilder = Nothing

            If IsDBNull(l_obj) = True Then l_obj = 0
            ' Appends a unit: a sum of 7.5 is shown as "7.5 hours".
            Me.lblTdyProjectHours.Text = l_obj & " hours"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Fill_Piechart_TodayTasks()
        Me.Cursor = Cursors.WaitCursor
        Dim ldt_DateF As DateTime
        Dim ldt_DateT As DateTime
        Dim l_oConBuilder As New ClsConditionBuilder
        Dim ldtbl_Temp As DataTable
        Dim l_sStmt As String
        Try
            clsApp.DatePeriod.Current.Today(ldt_DateF, ldt_DateT)
            ' Hours per task name for today. The [%] column is the constant 0.01 on every row.
            l_sStmt = "SELECT tk.tsName AS [Task],SUM(tmdNoOfHours) AS [Hours],0.01 AS [%] FROM ((Timesheet T INNER JOIN Timesheetdetail td ON t.tmid=td.tmID) INNER JOIN Task tk ON tk.tsID=td.tsID) "
            l_oConBuilder.BaseQuery = l_sStmt
            l_oConBuilder.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, ldt_DateF, ldt_DateT, True)
            l_oConBuilder.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, gl_EmpID, Nothing, True)
            l_sStmt = l_oConBuilder.GetQuery()
            ' GROUP BY is appended after GetQuery so it follows the conditions the builder adds.
            l_sStmt = l_sStmt & " GROUP BY tk.tsName"

            ldtbl_Temp = clsDataStore.Access.FillStatement(l_sStmt)
            ' Only the first row is checked: a null task name there is replaced with " - NONE - "
            ' so the pie slice gets a label.
            If ldtbl_Temp.Rows.Count > 0 Then If ldtbl_Temp.Rows(0).IsNull("Task") Then ldtbl_Temp.Rows(0)("Task") = " - NONE - "
            If ldtbl_Temp.Rows.Count > 0 Then
                Me.ucTdyPieChartTask.DataSource = ldtbl_Temp
            Else
                ' An empty result clears the chart's DataSource and sets the text shown when the
                ' chart has no data.
                Me.ucTdyPieChartTask.DataSource = Nothing
                ' Text the chart shows when it has no data.
                Me.ucTdyPieChartTask.EmptyChartText = "chart data  unavailable"
            End If

            ' Drops the local references once the chart holds the DataTable.
            ldtbl_Temp = Nothing
            l_oConBuilder = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
