' Shows a dashboard of timesheet figures: how many projects had hours logged this month, the total
' project hours this month, pie charts of this month's hours per task and per project, and a chart
' of hours for each of the last 13 months. Load and the refresh button both call wp_Fill, which
' runs each fill method in turn. Every fill method builds its SQL from a base query plus
' ClsConditionBuilder conditions, runs it through Access, and binds the result to a label or
' chart. Each method catches its own errors, so one failed query does not stop the others from
' filling.
Imports Infragistics.Win.UltraWinChart
Imports Infragistics.UltraChart.Shared.Styles
Imports TimeTracker.clsDataStore
Imports TimeTracker.clsApp
Imports Galbetia.Data

Public Class frmLiteDashboard

    Private ws_PieChartTdy_Task As String
    Private ws_PieChartTdy_Project As String
    Private ws_PieChartMnth_Task As String
    Private ws_PieChartMnth_Project As String

    ''' <summary>
    ''' Clears the form reference kept in ObjectForm once this form closes, so that reference is
    ''' Nothing instead of pointing at this closed instance.
    ''' </summary>
    Private Sub frmLiteDashboard_FormClosed(ByVal sender As System.Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ObjectForm.objfrmLiteDashboard = Nothing
        Catch oExcept As Exception
            MsgBox(oExcept.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub frmLiteDashboard_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            Me.WindowState = FormWindowState.Maximized

            lblMnthProjectCount.Text = ""
            lblMnthProjectHours.Text = ""

            ' The "MMM yyyy" format gives the abbreviated month name followed by the four-digit
            ' year.
            lblCurrMonth.Text = Format(Today.Date, "MMM yyyy")

            wp_Fill()
            pnlCurrMonth.Width = Me.Width

        Catch oExcept As Exception
            MsgBox(oExcept.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The fill order only affects which control fills first; no method reads another's result. The
    ''' Catch here only sees errors the callees do not catch themselves.
    ''' </summary>
    Private Sub wp_Fill()
        Try
            wp_Fill_MonthProjectCount()
            wp_Fill_MonthProjectHours()

            wp_Fill_Piechart_MonthTasks()
            wp_Fill_Piechart_MonthProjects()

            wp_Fill_TimesheetChart()
        Catch oExcept As Exception
            MsgBox(oExcept.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' DatePeriod.Current.Month fills d1 and d2 with the current month's bounds through its
    ''' arguments. The DISTINCT query is wrapped as derived table T so COUNT(*) counts distinct
    ''' projects rather than detail rows. For example, detail rows for projects 3, 3 and 5 give
    ''' DISTINCT values 3 and 5, so the count is 2. The pmID &gt; 0 condition leaves out rows that
    ''' have no positive project id.
    ''' </summary>
    Private Sub wp_Fill_MonthProjectCount()
        Me.Cursor = Cursors.WaitCursor
        Dim d1, d2 As Date
        Try
            Dim I_Count As Object
            Dim cb As New ClsConditionBuilder
            DatePeriod.Current.Month(d1, d2)

            Dim ws_Query As String
            ws_Query = "SELECT DISTINCT(pmid) FROM (Timesheet t INNER JOIN Timesheetdetail td ON t.tmid=td.tmid)"
            cb.BaseQuery = ws_Query
            cb.Add("tmdate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, d1, d2, True)
            cb.Add("pmID", ClsConditionBuilder.ComparisionOperator.GreaterThan, ClsConditionBuilder.DataType.NumericType, 0, Nothing, True)
            ws_Query = "SELECT COUNT(*) FROM (" & cb.GetQuery & ") as T"
            I_Count = Access.GetSingleValue(ws_Query)
            cb = Nothing
            ' The label is given 0 if the query returns a database null, so it never shows a
            ' DBNull value.
            If IsDBNull(I_Count) = True Then I_Count = 0
            lblMnthProjectCount.Text = I_Count
        Catch oExcept As Exception
            MsgBox(oExcept.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Sums detail hours in the current month that have a positive project id. For example, rows of
    ''' 2.5 and 4 hours show "6.5 hours".
    ''' </summary>
    Private Sub wp_Fill_MonthProjectHours()
        Me.Cursor = Cursors.WaitCursor
        Dim d1, d2 As Date
        Try
            Dim I_Count As Object
            Dim cb As New ClsConditionBuilder
            DatePeriod.Current.Month(d1, d2)

            Dim ws_Query As String
            ws_Query = "SELECT SUM(tmdNoOfHours) FROM (Timesheet t INNER JOIN TimesheetDetail td ON t.tmID=td.tmID)"
            cb.BaseQuery = ws_Query
            cb.Add("tmdate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, d1, d2, True)
            cb.Add("pmid", ClsConditionBuilder.ComparisionOperator.GreaterThan, ClsConditionBuilder.DataType.NumericType, 0, Nothing, True)
            ws_Query = cb.GetQuery
            I_Count = Access.GetSingleValue(ws_Query)
            cb = Nothing
            ' SUM over no matching rows returns a database null, so an empty month shows "0
            ' hours".
            If IsDBNull(I_Count) = True Then I_Count = 0
            lblMnthProjectHours.Text = I_Count & " hours"
        Catch oExcept As Exception
            MsgBox(oExcept.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Groups this month's detail hours by task name for the task pie chart. The inner join to Task
    ''' keeps only detail rows whose tsID matches a Task row. Every result row also carries the same
    ''' constant [%] column.
    ''' </summary>
    Private Sub wp_Fill_Piechart_MonthTasks()
        Me.Cursor = Cursors.WaitCursor
        Dim dDate1, dDate2 As Date
        Dim cb As New ClsConditionBuilder
        Try
            DatePeriod.Current.Month(dDate1, dDate2)
            Dim ws_Query As String
            ws_Query = "SELECT tk.tsName AS [Task],SUM(tmdNoOfHours) AS [Hours],0.01 AS [%] FROM ((Timesheet T INNER JOIN Timesheetdetail td ON t.tmid=td.tmID) INNER JOIN Task tk ON tk.tsID=td.tsID) "
            cb.BaseQuery = ws_Query
            cb.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dDate1, dDate2, True)
            ws_Query = cb.GetQuery
            ws_Query = ws_Query & " GROUP BY tk.tsName"

            Dim dtResults As DataTable = Access.FillStatement(ws_Query)
            ' Only the first row is checked. A null task name there is replaced with " - NONE - "
            ' so its slice has a caption.
            If dtResults.Rows.Count > 0 Then
                'convert DBNULL to textstring
                If dtResults.Rows(0).IsNull("Task") Then dtResults.Rows(0).Item("Task") = " - NONE - "
            End If
            ' With no rows the chart is unbound and given its empty text instead of keeping the
            ' previous month's data.
            If dtResults.Rows.Count > 0 Then
                ucMnthPieChartTask.DataSource = dtResults
            Else
                ucMnthPieChartTask.DataSource = Nothing
                ucMnthPieChartTask.EmptyChartText = "chart data  unavailable"
            End If
            dtResults = Nothing
            cb = Nothing

        Catch oExcept As Exception
            MsgBox(oExcept.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Works the same way as the task pie chart, but groups by project name. Unlike the two label
    ''' queries, there is no pmid &gt; 0 condition here. The inner join to Project keeps only detail
    ''' rows whose PMID matches a Project row.
    ''' </summary>
    Private Sub wp_Fill_Piechart_MonthProjects()
        Me.Cursor = Cursors.WaitCursor
        Dim dDate1, dDate2 As Date
        Dim cb As New ClsConditionBuilder
        Try
            DatePeriod.Current.Month(dDate1, dDate2)
            Dim ws_Query As String
            ws_Query = "SELECT p.PMName AS [Project],SUM(tmdNoOfHours) AS [Hours],0.01 AS [%] FROM ((Timesheet T INNER JOIN Timesheetdetail td ON t.tmid=td.tmID) INNER JOIN Project p ON p.PMID=td.PMID) "
            cb.BaseQuery = ws_Query
            cb.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dDate1, dDate2, True)
            ws_Query = cb.GetQuery
            ws_Query = ws_Query & " GROUP BY p.PMName"

            Dim dtResults As DataTable = Access.FillStatement(ws_Query)
            If dtResults.Rows.Count > 0 Then
                'convert DBNULL to textstring
                If dtResults.Rows(0).IsNull("Project") Then dtResults.Rows(0).Item("Project") = " - NONE - "
            End If
            If dtResults.Rows.Count > 0 Then
                ucMnthPieChartProject.DataSource = dtResults
            Else
                ucMnthPieChartProject.DataSource = Nothing
                ucMnthPieChartProject.EmptyChartText = "chart data  unavailable"
            End If
            dtResults = Nothing
            cb = Nothing

        Catch oExcept As Exception
            MsgBox(oExcept.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Builds 13 month rows with 0 hours, then copies in the summed header hours (tmNoOfHours from
    ''' Timesheet, not the detail table) for each month that has data. Months without timesheets
    ''' therefore still show, with 0 hours.
    ''' </summary>
    Private Sub wp_Fill_TimesheetChart()
        Me.Cursor = Cursors.WaitCursor
        Try
            chtTimesheet.Axis.Y.RangeType = AxisRangeType.Automatic
            chtTimesheet.Axis.Y.Labels.SeriesLabels.Layout.Behavior = AxisLabelLayoutBehaviors.Auto
            chtTimesheet.Axis.X.Labels.SeriesLabels.Layout.Behavior = AxisLabelLayoutBehaviors.Auto

            Dim dt1, dt2, dtNow As Date
            Dim iMon, iYr As Integer
            Dim dayNumber As Long

            Dim i As Integer
            Dim cb As New ClsConditionBuilder

            Dim dtGrid, dtTemp As DataTable
            Dim drgrid, drTemp As DataRow

            dtTemp = New DataTable
            dtGrid = New DataTable
            dtGrid.Columns.Add("TimesheetMonth", GetType(String))
            dtGrid.Columns.Add("TimesheetYear", GetType(String))
            dtGrid.Columns.Add("TimesheetMonthYear", GetType(String))
            dtGrid.Columns.Add("Hours", GetType(Double))

            'get last month in lookback
            dt1 = Today.AddMonths(-12)
            iMon = dt1.Month
            iYr = dt1.Year
            dayNumber = dt1.Date.Day
            dt1 = CDate(iYr & "/" & iMon & "/01")
            dtNow = Today
            dt2 = dt1
            ' i runs from 0 to 12, giving 13 rows from dt1's month through the current month.
            ' Because dt1 is on day 1, each AddMonths step also lands on day 1.
            For i = 0 To 12
                If i > 0 Then
                    dt2 = dt2.AddMonths(1)
                End If
                Dim iNumber As Integer = dt2.Month
                drgrid = dtGrid.NewRow
                drgrid("TimesheetMonth") = MonthName(iNumber, False).Substring(0, 3)
                drgrid("TimesheetYear") = dt2.Year
                drgrid("TimesheetMonthYear") = MonthName(iNumber, False).Substring(0, 3) & " " & dt2.Year.ToString.Substring(2, 2)
                drgrid("Hours") = 0
                dtGrid.Rows.Add(drgrid)
                drgrid = Nothing
            Next

            ' The month name comes from ClsFieldParser.FormatDateField with the MMM format.
            ' Matching below depends on this text equalling the three letters taken from
            ' MonthName.
            Dim ws_Query As String = " SELECT " & ClsFieldParser.FormatDateField("tmDate", ClsFieldParser.dateformat.MMM, "") & " as TimesheetMonth,Year(tmDate) as TimesheetYear, Sum(tmNoOfHours) AS [Hours] FROM Timesheet ts"
            cb.BaseQuery = ws_Query
            cb.Add("ts.tmDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dt1, dtNow, True)

            ws_Query = cb.GetQuery & " GROUP BY " & ClsFieldParser.FormatDateField("tmDate", ClsFieldParser.dateformat.MMM, "") & ",Year(tmDate)"
            dtTemp = Access.FillStatement(ws_Query)


            For Each drTemp In dtTemp.Rows
                For Each drgrid In dtGrid.Rows
                    ' Both month and year must match, because the first and last grid rows share
                    ' the same month name and differ only in year. Each query row is checked
                    ' against all 13 grid rows.
                    If drgrid("TimesheetMonth") = drTemp("TimesheetMonth") And drgrid("TimesheetYear") = drTemp("TimesheetYear") Then
                        drgrid("Hours") = drTemp("Hours")
                    End If
                Next
            Next
            ' The key columns are dropped after matching, so the chart is bound only to the label
            ' and Hours columns.
            dtGrid.Columns.Remove("TimesheetMonth")
            dtGrid.Columns.Remove("TimesheetYear")

            chtTimesheet.DataSource = dtGrid
            chtTimesheet.DataBind()

            ' Every grid row starts at 0, so the total is 0 when no month matched or all matched
            ' hours are 0. In that case the chart is unbound rather than showing a row of zero
            ' values.
            Dim GrandTotal As Double = dtGrid.Compute("SUM(Hours)", "")
            If GrandTotal = 0 Then
                chtTimesheet.DataSource = Nothing
            End If
        Catch oExcept As Exception
            MsgBox(oExcept.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch oExcept As Exception
            MsgBox(oExcept.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub


    ''' <summary>
    ''' InitializeComponent creates the designer controls, which Load and the fill methods then use.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Replaces the chart's invalid-data message with centred, dark gray, 10-point text.
    ''' FontSizeBestFit is turned off so the chosen size is kept.
    ''' </summary>
    Private Sub ucMnthPieChartTask_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucMnthPieChartTask.InvalidDataReceived
        Try
            e.Text = "Chart Data Unavailable."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular)
            e.LabelStyle.FontSizeBestFit = False
        Catch oExcept As Exception
            MsgBox(oExcept.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub ucMnthPieChartProject_ChartDataClicked(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataEventArgs) Handles ucMnthPieChartProject.ChartDataClicked
    End Sub

    ''' <summary>
    ''' Uses the same message styling as the task pie chart.
    ''' </summary>
    Private Sub ucMnthPieChartProject_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucMnthPieChartProject.InvalidDataReceived
        Try
            e.Text = "Chart Data Unavailable."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular)
            e.LabelStyle.FontSizeBestFit = False
        Catch oExcept As Exception
            MsgBox(oExcept.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub chtTimesheet_ChartDataClicked(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataEventArgs) Handles chtTimesheet.ChartDataClicked

    End Sub

    ''' <summary>
    ''' Uses the same message styling as the pie charts. It applies to the 13-month chart, which is
    ''' left without data when its total is zero.
    ''' </summary>
    Private Sub chtTimesheet_InvalidDataReceived(ByVal sender As System.Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles chtTimesheet.InvalidDataReceived
        Try
            e.Text = "Chart Data Unavailable."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular)
            e.LabelStyle.FontSizeBestFit = False
        Catch oExcept As Exception
            MsgBox(oExcept.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The labels are cleared before refilling. A query that fails then leaves its label blank
    ''' instead of showing the previous value.
    ''' </summary>
    Private Sub pbRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbRefresh.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            lblMnthProjectCount.Text = ""
            lblMnthProjectHours.Text = ""
            wp_Fill()

        Catch oExcept As Exception
            MsgBox(oExcept.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
