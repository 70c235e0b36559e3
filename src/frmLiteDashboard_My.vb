''' <summary>
''' Shows the signed-in employee's dashboard: a count of projects and total project hours for the
''' current month, pie charts of hours by task and by project, and a bar chart of hours per month
''' over thirteen months. Load and the refresh picture box both go through wp_Fill, which runs five
''' fill routines in a fixed order. Each routine builds a base SQL query, adds filters through
''' ClsConditionBuilder (a date range and the global gl_EmpID), runs it through clsDataStore.Access
''' and binds the result to a label or chart. Every fill routine catches its own exceptions and
''' shows a message box, so one failed query does not stop the others. Closing the form sets the
''' shared objfrmLiteDashboard_My variable to Nothing.
''' </summary>
Public Class frmLiteDashboard_My
    ''' <summary>
    ''' Clears the shared objfrmLiteDashboard_My variable so it no longer refers to this form once
    ''' it closes.
    ''' </summary>
    Private Sub frmLiteDashboard_My_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        Me.Cursor = Cursors.WaitCursor
        Try

            objfrmLiteDashboard_My = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub frmLiteDashboard_My_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load

        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            ' The form is maximized before the panel width is copied from Me.Width below, so the
            ' panel spans the maximized form.
            Me.WindowState = FormWindowState.Maximized

            lblMnthProjectCount.Text = ""
            lblMnthProjectHours.Text = ""
            ' The "MMM yyyy" pattern gives today's abbreviated month name followed by the
            ' four-digit year.
            lblCurrMonth.Text = Format(Today.Date, "MMM yyyy")
            wp_Fill()
            pnlCurrMonth.Width = Me.Width
            lblUserName.Text = gs_EmpName

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub wp_Fill()
        Try
            wp_Fill_MonthProjectCount()
            wp_Fill_MonthProjectHours()

            wp_Fill_Piechart_MonthTasks()
            wp_Fill_Piechart_MonthProjects()
            wp_Fill_TimesheetChart()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Counts the employee's projects in the current month by wrapping a filtered DISTINCT pmid
    ''' query in an outer COUNT(*).
    ''' </summary>
    Private Sub wp_Fill_MonthProjectCount()

        Me.Cursor = Cursors.WaitCursor
        Try

            Dim cell1Value As Object
            Dim cb As New ClsConditionBuilder()
            Dim dtStartDate As Date
            Dim dtEndDate As Date

            ' Month receives the two date variables, which then bound the Between filter on
            ' tmdate.
            Call clsApp.DatePeriod.Current.Month(dtStartDate, dtEndDate)

            Dim sQuery As String = "SELECT DISTINCT(pmid) FROM (Timesheet t INNER JOIN Timesheetdetail td ON t.tmid=td.tmid)"
            cb.BaseQuery = sQuery

            cb.Add("tmdate", ClsConditionBuilder.ComparisionOperator.Between, _
                   ClsConditionBuilder.DataType.DateType, dtStartDate, dtEndDate, True)
            ' The pmID > 0 filter leaves out detail rows whose project ID is zero or lower, so
            ' they are not counted as a project.
            cb.Add("pmID", ClsConditionBuilder.ComparisionOperator.GreaterThan, _
                    ClsConditionBuilder.DataType.NumericType, 0, Nothing, True)
            cb.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, _
                     ClsConditionBuilder.DataType.NumericType, gl_EmpID, Nothing, True)

            ' GetQuery returns the base query with its filters, and it becomes a derived table
            ' aliased T so that COUNT(*) counts one row per distinct pmid. For example, three
            ' distinct project IDs give 3.
            sQuery = "SELECT COUNT(*) FROM (" & cb.GetQuery & ") as T"

            cell1Value = clsDataStore.Access.GetSingleValue(sQuery)
            cb = Nothing
            ' A null result is shown as 0 instead of an empty label.
            If IsDBNull(cell1Value) Then cell1Value = 0

            lblMnthProjectCount.Text = cell1Value


        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Sums the current month's detail hours for the employee, using the same date, project and
    ''' employee filters as the project count.
    ''' </summary>
    Private Sub wp_Fill_MonthProjectHours()

        Me.Cursor = Cursors.WaitCursor
        Try

            Dim cell1Value As Object
            Dim cb As New ClsConditionBuilder()
            Dim dtStartDate As Date
            Dim dtEndDate As Date

            Call clsApp.DatePeriod.Current.Month(dtStartDate, dtEndDate)

            Dim sQuery As String = "SELECT SUM(tmdNoOfHours) FROM (Timesheet t INNER JOIN TimesheetDetail td ON t.tmID=td.tmID)"
            cb.BaseQuery = sQuery

            cb.Add("tmdate", ClsConditionBuilder.ComparisionOperator.Between, _
                    ClsConditionBuilder.DataType.DateType, dtStartDate, dtEndDate, True)
            cb.Add("pmid", ClsConditionBuilder.ComparisionOperator.GreaterThan, _
                    ClsConditionBuilder.DataType.NumericType, 0, Nothing, True)
            cb.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, _
                     ClsConditionBuilder.DataType.NumericType, gl_EmpID, Nothing, True)
            sQuery = cb.GetQuery

            cell1Value = clsDataStore.Access.GetSingleValue(sQuery)
            cb = Nothing
            ' SUM returns NULL when no row matches, so a month with no timesheet detail shows "0
            ' hours".
            If IsDBNull(cell1Value) Then cell1Value = 0

            lblMnthProjectHours.Text = cell1Value & " hours"

        Catch ex As Exception

            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Fills the task pie chart with the employee's hours per task name for the current month.
    ''' </summary>
    Private Sub wp_Fill_Piechart_MonthTasks()
        Me.Cursor = Cursors.WaitCursor
        Dim dtStartDate As Date
        Dim dateEndDate As Date
        Dim cb As New ClsConditionBuilder()
        Dim dt As DataTable

        Try
            Call clsApp.DatePeriod.Current.Month(dtStartDate, dateEndDate)


            ' The constant 0.01 column [%] goes into the table bound to the chart alongside Task
            ' and Hours.
            Dim query = "SELECT tk.tsName AS [Task],SUM(tmdNoOfHours) AS [Hours],0.01 AS [%] " + _
                        "FROM ((Timesheet T INNER JOIN Timesheetdetail td ON t.tmid=td.tmID) INNER JOIN Task tk ON tk.tsID=td.tsID) "
            cb.BaseQuery = query

            cb.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Between, _
            ClsConditionBuilder.DataType.DateType, dtStartDate, dateEndDate, True)
            cb.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, _
                   ClsConditionBuilder.DataType.NumericType, gl_EmpID, Nothing, True)

            query = cb.GetQuery

            ' GROUP BY is appended after GetQuery so that it follows the WHERE clause the builder
            ' produces.
            query = query + " GROUP BY tk.tsName"
            dt = clsDataStore.Access.FillStatement(query)

            ' Only the first row is checked. A null task name there becomes the " - NONE - " label
            ' so the chart has text for that slice.
            If dt.Rows.Count > 0 AndAlso dt.Rows(0).IsNull("Task") Then
                dt.Rows(0).Item("Task") = " - NONE - "
            End If

            ' With no rows, the DataSource is cleared and the empty text is set.
            If dt.Rows.Count > 0 Then
                ucMnthPieChartTask.DataSource = dt
            Else
                ucMnthPieChartTask.DataSource = Nothing
                ucMnthPieChartTask.EmptyChartText = "chart data  unavailable"
            End If
            dt = Nothing
            cb = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Fills the project pie chart with the employee's hours per project name for the current
    ''' month. It works the same way as the task chart.
    ''' </summary>
    Private Sub wp_Fill_Piechart_MonthProjects()
        Me.Cursor = Cursors.WaitCursor
        Dim dtStartDate As Date
        Dim dateEndDate As Date
        Dim cb As New ClsConditionBuilder()
        Dim dt As DataTable

        Try
            Call clsApp.DatePeriod.Current.Month(dtStartDate, dateEndDate)


            Dim query = "SELECT p.PMName AS [Project],SUM(tmdNoOfHours) AS [Hours],0.01 AS [%] " + _
                    "FROM ((Timesheet T INNER JOIN Timesheetdetail td ON t.tmid=td.tmID) INNER JOIN Project p ON p.PMID=td.PMID) "

            cb.BaseQuery = query

            cb.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Between, _
            ClsConditionBuilder.DataType.DateType, dtStartDate, dateEndDate, True)
            ' Here the employee column is qualified with the timesheet alias T, unlike the
            ' unqualified empID in the other queries.
            cb.Add("T.empID", ClsConditionBuilder.ComparisionOperator.Equals, _
                   ClsConditionBuilder.DataType.NumericType, gl_EmpID, Nothing, True)

            query = cb.GetQuery

            query = query + " GROUP BY p.PMName"

            dt = clsDataStore.Access.FillStatement(query)

            If dt.Rows.Count > 0 AndAlso dt.Rows(0).IsNull("Project") Then
                dt.Rows(0).Item("Project") = " - NONE - "
            End If

            ' With no rows, the DataSource is cleared and the empty text is set.
            If dt.Rows.Count > 0 Then
                ucMnthPieChartProject.DataSource = dt

            Else
                ucMnthPieChartProject.DataSource = Nothing
                ucMnthPieChartProject.EmptyChartText = "chart data  unavailable"
            End If
            dt = Nothing
            cb = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Builds thirteen month rows, all set to zero hours, then copies in the hours from a grouped
    ''' query, so months without timesheets still appear on the bar chart.
    ''' </summary>
    Private Sub wp_Fill_TimesheetChart()
        Me.Cursor = Cursors.WaitCursor
        Try
            chtTimesheet.Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic
            'Timesheet bar charts by month 

            chtTimesheet.Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto
            chtTimesheet.Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.Auto

            Dim cb As New ClsConditionBuilder()
            Dim dtTimesheetdataset As New DataTable

            Dim dtdata As New DataTable
            dtdata.Columns.Add("TimesheetMonth", GetType(String))
            dtdata.Columns.Add("TimesheetYear", GetType(String))
            dtdata.Columns.Add("TimesheetMonthYear", GetType(String))
            dtdata.Columns.Add("Hours", GetType(Double))

            ' Goes back twelve months from today and then moves to the first of that month. If
            ' today is the 15th, the start becomes the 1st of the same month one year earlier.
            Dim currFirstday As Date = Today.AddMonths(-12)

            Dim Startmonth As Integer = currFirstday.Month
            Dim StartYear As Integer = currFirstday.Year
            Dim StartDay As Long = currFirstday.Date.Day
            ' The date is rebuilt from a year/month/01 string so the range starts on day 1.
            currFirstday = CDate(StartYear & "/" & Startmonth & "/01")

            Dim currDate As Date = Today
            Dim dt1 As Date = currFirstday
            ' j runs from 0 to 12, so there are thirteen iterations. The first keeps dt1 at the
            ' start month and each later one adds a month, ending at the current month.
            For j As Integer = 0 To 12
                Dim datatableRow1 As DataRow
                If j > 0 Then dt1 = dt1.AddMonths(1)
                Dim i As Integer = dt1.Month
                datatableRow1 = dtdata.NewRow()
                datatableRow1("TimesheetMonth") = MonthName(i, False).Substring(0, 3)
                datatableRow1("TimesheetYear") = dt1.Year
                ' The axis label is the three-letter month name, a space and the last two digits
                ' of the year.
                datatableRow1("TimesheetMonthYear") = MonthName(i, False).Substring(0, 3) & " " & CStr(dt1.Year).Substring(2, 2)

                ' Zero is the default for any month the query does not return.
                datatableRow1("Hours") = 0

                dtdata.Rows.Add(datatableRow1)
                datatableRow1 = Nothing
            Next

            ' The month is formatted by ClsFieldParser with the MMM option so query rows can be
            ' matched against the TimesheetMonth text of the prebuilt rows. The year is matched
            ' separately.
            Dim query = " SELECT " & ClsFieldParser.FormatDateField("tmDate", ClsFieldParser.dateformat.MMM, "") & " as TimesheetMonth,Year(tmDate) as TimesheetYear, " + _
                        "Sum(tmNoOfHours) AS [Hours] FROM Timesheet ts"
            cb.BaseQuery = query

            ' The range runs from the first day of the start month to today.
            cb.Add("ts.tmDate", ClsConditionBuilder.ComparisionOperator.Between, _
            ClsConditionBuilder.DataType.DateType, currFirstday, currDate, True)
            cb.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, _
                   ClsConditionBuilder.DataType.NumericType, gl_EmpID, Nothing, True)

            ' The grouping uses the same formatted month expression and year as the SELECT, giving
            ' one row per month and year.
            query = cb.GetQuery & " GROUP BY " & ClsFieldParser.FormatDateField("tmDate", ClsFieldParser.dateformat.MMM, "") & ",Year(tmDate)"

            dtTimesheetdataset = clsDataStore.Access.FillStatement(query)
            ' Each query row is compared against all thirteen prebuilt rows. A row whose month
            ' text and year both match takes that query row's hours.
            For Each dr As DataRow In dtTimesheetdataset.Rows

                For Each drData As DataRow In dtdata.Rows
                    If (drData("TimesheetMonth") = dr("TimesheetMonth")) And (drData("TimesheetYear") = dr("TimesheetYear")) Then
                        drData("Hours") = dr("Hours")
                    End If
                Next

            Next

            ' After matching, only the TimesheetMonthYear label column and the Hours column are
            ' left for the chart to bind.
            dtdata.Columns.Remove("TimesheetMonth")
            dtdata.Columns.Remove("TimesheetYear")

            chtTimesheet.DataSource = dtdata
            chtTimesheet.DataBind()
            ' If the thirteen months total zero hours, the data source is cleared after binding,
            ' so no chart of all-zero bars is drawn.
            Dim dblsum As Double = dtdata.Compute("SUM(Hours)", "")
            If dblsum = 0 Then chtTimesheet.DataSource = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Me.Close raises FormClosing, which clears the shared form variable.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

    End Sub
    ''' <summary>
    ''' Sets the text and label style that the project pie chart shows when it receives data it
    ''' cannot plot.
    ''' </summary>
    Private Sub ucMnthPieChartProject_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucMnthPieChartProject.InvalidDataReceived
        Me.Cursor = Cursors.WaitCursor
        Try
            e.Text = "Chart Data Unavailable."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular)
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Sets the same message and style for the task pie chart.
    ''' </summary>
    Private Sub ucMnthPieChartTask_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucMnthPieChartTask.InvalidDataReceived
        Me.Cursor = Cursors.WaitCursor
        Try
            e.Text = "Chart Data Unavailable."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular)
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Both labels are cleared before refilling. Because each fill routine catches its own errors,
    ''' a label whose query fails stays empty instead of keeping the old value.
    ''' </summary>
    Private Sub pbRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbRefresh.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            lblMnthProjectCount.Text = ""
            lblMnthProjectHours.Text = ""
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Sets the same message and style for the monthly bar chart.
    ''' </summary>
    Private Sub chtTimesheet_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles chtTimesheet.InvalidDataReceived
        Me.Cursor = Cursors.WaitCursor
        Try
            e.Text = "Chart Data Unavailable."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular)
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
