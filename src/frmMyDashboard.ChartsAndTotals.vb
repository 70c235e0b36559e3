' Fills the dashboard's labels and Infragistics charts with the timesheet figures of the employee
' in ObjectForm.gl_EmpID, for today, the current month and the last thirteen months. Each fill
' method takes its date bounds from clsApp.DatePeriod.Current, or from Today for the yearly chart.
' It then sets a base SELECT on a ClsConditionBuilder, adds date and employee conditions, and
' takes GetQuery before appending any GROUP BY. Tables come from clsDataStore.Access.FillStatement
' and single totals from GetSingleValue. Every handler shows the wait cursor, reports any
' exception in a "TimeTracker" message box and then restores the arrow cursor.
Imports Infragistics.Win
Imports Infragistics.Win.UltraWinChart
Imports clsCommon
Imports Infragistics.UltraChart.Data

Partial Public Class frmMyDashboard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Binds today's hours per project to the today project pie chart, with one row per project
    ''' name that has detail hours today.
    ''' </summary>
    Private Sub wp_Fill_Piechart_TodayProjects()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim dtFrom As Date, dtTo As Date
            Dim cb As New ClsConditionBuilder

            ' Supplies the bounds for the Between condition on tmDate. Both bounds cover today
            ' only.
            clsApp.DatePeriod.Current.Today(dtFrom, dtTo)

            ' The inner joins keep only detail rows that belong to a timesheet and point to an
            ' existing project, so each row can be grouped by project name.
            Dim strSql As String = "SELECT p.PMName AS [Project],SUM(tmdNoOfHours) AS [Hours],0.01 AS [%] " & _
                                   "FROM ((Timesheet T INNER JOIN Timesheetdetail td ON t.tmid=td.tmID) INNER JOIN Project p ON p.PMID=td.PMID) "
            cb.BaseQuery = strSql

            cb.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtFrom, dtTo, True)
            ' empID is qualified with the T alias. The condition keeps only rows of the logged-in
            ' employee.
            cb.Add("T.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)

            strSql = cb.GetQuery
            ' GROUP BY is appended after GetQuery so that it follows the WHERE clause built from
            ' the conditions. It must name the same non-aggregated column as the SELECT list.
            strSql &= " GROUP BY p.PMName"

            Dim dt As DataTable = clsDataStore.Access.FillStatement(strSql)
            If dt.Rows.Count > 0 Then
                ' Only the first row is checked. If its project name is null, it is labelled " -
                ' NONE - " so the slice still gets a caption.
                If dt.Rows(0).IsNull("Project") Then dt.Rows(0).Item("Project") = " - NONE - "
            End If

            ' The chart gets a DataSource only when there are rows. Otherwise the DataSource is
            ' cleared and the empty-chart text is set.
            If dt.Rows.Count > 0 Then
                ucTdyPieChartProject.DataSource = dt
            Else
                ucTdyPieChartProject.DataSource = Nothing
                ucTdyPieChartProject.EmptyChartText = "chart data  unavailable"
            End If

            ' The chart keeps its own reference to the table, so clearing these locals does not
            ' unbind it.
            dt = Nothing
            cb = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Shows the employee's total header-level hours (Timesheet.tmNoOfHours) for the current month
    ''' in lblMnthSumHours.
    ''' </summary>
    Private Sub wp_Fill_MonthEmployeeHours()

        Me.Cursor = Cursors.WaitCursor
        Try
            Dim cb As New ClsConditionBuilder
            Dim dtFrom As Date, dtTo As Date

            clsApp.DatePeriod.Current.Month(dtFrom, dtTo)

            Dim strSql As String = "SELECT SUM(tmNoOfHours) from Timesheet "
            cb.BaseQuery = strSql

            cb.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtFrom, dtTo, True)
            cb.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)

            strSql = cb.GetQuery

            Dim objHours As Object = clsDataStore.Access.GetSingleValue(strSql)
            ' SUM over no matching rows returns NULL. It becomes 0, so the label reads "0" instead
            ' of failing in CStr.
            If IsDBNull(objHours) Then objHours = 0
            cb = Nothing

            Me.lblMnthSumHours.Text = CStr(objHours)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Counts the distinct projects that the employee booked detail hours to this month, and shows
    ''' the count in lblMnthProjectCount.
    ''' </summary>
    Private Sub wp_Fill_MonthProjectCount()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim cb As New ClsConditionBuilder
            Dim dtFrom As Date, dtTo As Date
            clsApp.DatePeriod.Current.Month(dtFrom, dtTo)

            ' The inner query lists each pmid only once. The outer COUNT(*) then counts those
            ' rows. For example, detail rows with pmid 3, 3 and 7 give two distinct rows and a
            ' count of 2.
            Dim strSql As String = "SELECT DISTINCT(pmid) FROM (Timesheet t INNER JOIN Timesheetdetail td ON t.tmid=td.tmid)"
            cb.BaseQuery = strSql

            cb.Add("tmdate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtFrom, dtTo, True)
            ' The pmID > 0 condition leaves out detail rows whose project id is zero or negative,
            ' so they are not counted as a project.
            cb.Add("pmID", ClsConditionBuilder.ComparisionOperator.GreaterThan, ClsConditionBuilder.DataType.NumericType, 0, Nothing, True)
            cb.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)

            ' The built query, with its WHERE clause, is wrapped as a derived table aliased T, so
            ' the count applies to the distinct rows and not to the raw detail rows.
            strSql = "SELECT COUNT(*) FROM (" & cb.GetQuery & ") as T"
            Dim objCount As Object = clsDataStore.Access.GetSingleValue(strSql)
            cb = Nothing
            If IsDBNull(objCount) Then objCount = 0
            Me.lblMnthProjectCount.Text = CStr(objCount)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Sums this month's detail hours that are booked against a project (pmid &gt; 0) and shows
    ''' them with a unit suffix in lblMnthProjectHours.
    ''' </summary>
    Private Sub wp_Fill_MonthProjectHours()
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim cb As New ClsConditionBuilder
            Dim dtFrom As Date, dtTo As Date
            clsApp.DatePeriod.Current.Month(dtFrom, dtTo)

            Dim strSql As String = "SELECT SUM(tmdNoOfHours) FROM (Timesheet t INNER JOIN TimesheetDetail td ON t.tmID=td.tmID) "
            cb.BaseQuery = strSql
            cb.Add("tmdate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtFrom, dtTo, True)
            cb.Add("pmid", ClsConditionBuilder.ComparisionOperator.GreaterThan, ClsConditionBuilder.DataType.NumericType, 0, Nothing, True)
            cb.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)

            strSql = cb.GetQuery
            Dim objHours As Object = clsDataStore.Access.GetSingleValue(strSql)

            cb = Nothing
            If IsDBNull(objHours) Then objHours = 0

            ' The hours get " hours" appended. For example, 12.5 becomes "12.5 hours", and a month
            ' with no rows shows "0 hours" after the NULL check above.
            Me.lblMnthProjectHours.Text = CStr(objHours & " hours")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Binds this month's hours per task name to the month task pie chart. The query shape matches
    ''' the project charts, but the join is to Task on tsID.
    ''' </summary>
    Private Sub wp_Fill_Piechart_MonthTasks()
        Me.Cursor = Cursors.WaitCursor
        Dim cb As New ClsConditionBuilder
        Try
            Dim dtFrom As Date, dtTo As Date, strSql As String

            clsApp.DatePeriod.Current.Month(dtFrom, dtTo)

            strSql = "SELECT tk.tsName AS [Task],SUM(tmdNoOfHours) AS [Hours],0.01 AS [%] " & _
                                "FROM ((Timesheet T INNER JOIN Timesheetdetail td ON t.tmid=td.tmID) INNER JOIN Task tk ON tk.tsID=td.tsID) "
            cb.BaseQuery = strSql
            cb.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtFrom, dtTo, True)
            cb.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)

            strSql = cb.GetQuery
            ' Grouping by tk.tsName merges tasks that share a name into one slice.
            strSql &= " GROUP BY tk.tsName"

            Dim dt As DataTable = clsDataStore.Access.FillStatement(strSql)
            If dt.Rows.Count > 0 Then
                If dt.Rows(0).IsNull("Task") Then dt.Rows(0).Item("Task") = " - NONE - "
            End If
            ' Unlike the project charts, the table is bound even when it has no rows. The
            ' empty-chart text is set on every call.
            Me.ucMnthPieChartTask.DataSource = dt
            Me.ucMnthPieChartTask.EmptyChartText = "chart data unavailable"
            dt = Nothing
            cb = Nothing


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")


        End Try
        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Same query and binding rules as the today project chart, but the bounds cover the whole
    ''' current month and the target is ucMnthPieChartProject.
    ''' </summary>
    Private Sub wp_Fill_Piechart_MonthProjects()
        Me.Cursor = Cursors.WaitCursor
        Dim cb As New ClsConditionBuilder
        Try
            Dim dtFrom As Date, dtTo As Date, strSql As String

            clsApp.DatePeriod.Current.Month(dtFrom, dtTo)

            strSql = "SELECT p.PMName AS [Project],SUM(tmdNoOfHours) AS [Hours],0.01 AS [%] " & _
                                "FROM ((Timesheet T INNER JOIN Timesheetdetail td ON t.tmid=td.tmID) INNER JOIN Project p ON p.PMID=td.PMID) "
            cb.BaseQuery = strSql

            cb.Add("tmDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtFrom, dtTo, True)
            cb.Add("T.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)

            strSql = cb.GetQuery
            strSql &= " GROUP BY p.PMName"

            Dim dt As DataTable = clsDataStore.Access.FillStatement(strSql)
            If dt.Rows.Count > 0 Then
                If dt.Rows(0).IsNull("Project") Then dt.Rows(0).Item("Project") = " - NONE - "
            End If

            ' Binds only when rows exist. Otherwise it clears the DataSource and sets the
            ' empty-chart text, matching the today project chart.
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
    ''' Builds a table of thirteen monthly buckets, fills it from a grouped query of header hours,
    ''' and binds it to chtTimesheet as month labels with hour values.
    ''' </summary>
    Private Sub wp_Fill_TimesheetChart()
        Me.Cursor = Cursors.WaitCursor
        Try
            With chtTimesheet
                ' The Y axis range is automatic so it scales to the largest monthly total. Label
                ' layout behaviours are switched off on both axes.
                .Axis.Y.RangeType = Infragistics.UltraChart.Shared.Styles.AxisRangeType.Automatic
                .Axis.Y.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.None
                .Axis.X.Labels.SeriesLabels.Layout.Behavior = Infragistics.UltraChart.Shared.Styles.AxisLabelLayoutBehaviors.None
            End With
            Dim cb As New ClsConditionBuilder
            Dim dt As New DataTable, dtTimesheet As New DataTable

            dt.Columns.Add("TimesheetMonth", GetType(String))
            dt.Columns.Add("TimesheetYear", GetType(String))
            dt.Columns.Add("TimesheetMonthYear", GetType(String))
            dt.Columns.Add("Hours", GetType(Double))

            ' The range starts twelve months back and is moved to the first of that month, so the
            ' earliest month is counted in full.
            Dim dtFrom As Date = Today.AddMonths(-12)
            Dim mon As Integer = dtFrom.Month
            Dim yr As Integer = dtFrom.Year
            Dim day As Long = dtFrom.Date.Day
            dtFrom = CDate(yr & "/" & mon & "/" & "01")

            Dim dtTo As Date = Today
            Dim cntr As Date
            cntr = dtFrom
            Dim monbinder As Integer = 0
            ' The loop runs for values 0 to 12, which is thirteen iterations, and only advances
            ' the counter after the first one. If today is in March, the buckets run from March of
            ' last year through March of this year.
            For monbinder = 0 To 12
                If monbinder > 0 Then cntr = cntr.AddMonths(1)
                Dim ym As Integer = cntr.Month
                Dim dr As DataRow = dt.NewRow
                ' The three-letter month text is one of the two keys matched against the query's
                ' TimesheetMonth. It only matches if FormatDateField with MMM produces the same
                ' abbreviation as MonthName.
                dr("TimesheetMonth") = MonthName(ym, False).Substring(0, 3)
                dr("TimesheetYear") = cntr.Year
                ' The display label is the month abbreviation, a space and the last two digits of
                ' the year.
                dr("TimesheetMonthYear") = MonthName(ym, False).Substring(0, 3) & " " & cntr.Year.ToString.Substring(2, 2)
                ' Each bucket starts at zero hours, so a month with no timesheets still plots as
                ' zero.
                dr("Hours") = 0

                dt.Rows.Add(dr)
                dr = Nothing
            Next

            ' Groups header hours by formatted month and by year. The GROUP BY added to the query
            ' below repeats the same FormatDateField expression, so the grouped column matches the
            ' selected one.
            Dim strSQL As String = " SELECT " & ClsFieldParser.FormatDateField("tmDate", ClsFieldParser.dateformat.MMM, "") & " as TimesheetMonth," & _
                                   "Year(tmDate) as TimesheetYear, Sum(tmNoOfHours) AS [Hours] FROM Timesheet ts"
            cb.BaseQuery = strSQL
            cb.Add("ts.tmDate", ClsConditionBuilder.ComparisionOperator.Between, ClsConditionBuilder.DataType.DateType, dtFrom, dtTo, True)
            cb.Add("empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, ObjectForm.gl_EmpID, Nothing, True)

            strSQL = cb.GetQuery & " GROUP BY " & ClsFieldParser.FormatDateField("tmDate", ClsFieldParser.dateformat.MMM, "") & ",Year(tmDate)"
            dtTimesheet = clsDataStore.Access.FillStatement(strSQL)

            ' Each query row is copied into the bucket with the same month abbreviation and year.
            ' Query rows that match no bucket are ignored. With thirteen buckets, the nested loop
            ' does 13 comparisons per query row.
            For Each dr_effort As DataRow In dtTimesheet.Rows
                For Each dr As DataRow In dt.Rows
                    If dr("TimesheetMonth") = dr_effort("TimesheetMonth") And dr("TimesheetYear") = dr_effort("TimesheetYear") Then
                        dr("Hours") = dr_effort("Hours")
                    End If
                Next
            Next
            ' The key columns are removed after matching. The chart then gets only the
            ' TimesheetMonthYear label column and the numeric Hours column.
            dt.Columns.Remove("TimesheetMonth")
            dt.Columns.Remove("TimesheetYear")

            Me.chtTimesheet.DataSource = dt
            chtTimesheet.DataBind()
            ' Compute adds Hours over all thirteen rows. A total of zero leaves the chart unbound
            ' instead of bound to rows that are all zero.
            Dim tothrs As Double = CDbl(dt.Compute("SUM(Hours)", ""))
            If tothrs = 0 Then Me.chtTimesheet.DataSource = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Closes the dashboard form.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click

        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Controls exist only after InitializeComponent runs, so the fill methods cannot work before
    ''' construction finishes.
    ''' </summary>
    Public Sub New()


        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub 'New
    ''' <summary>
    ''' Only updates the heading label from the selected tab's key. Keys other than the three listed
    ''' leave the heading unchanged, and no data is reloaded here.
    ''' </summary>
    Private Sub utcMyDashboard_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles utcMyDashboard.SelectedTabChanged
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim tabKey As String = utcMyDashboard.SelectedTab.Key
            If tabKey = "tbToday" Then
                lblSelectedName.Text = "Today's Summary"
            ElseIf tabKey = "tbThisMonth" Then
                lblSelectedName.Text = "This Month's Summary"
            ElseIf tabKey = "tbSummary" Then
                lblSelectedName.Text = "Monthwise Summary"

            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Sets the message and style that Infragistics shows when the today task pie chart receives
    ''' data it cannot plot. Turning off FontSizeBestFit keeps the fixed 10-point font.
    ''' </summary>
    Private Sub ucTdyPieChartTask_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucTdyPieChartTask.InvalidDataReceived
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
    ''' Same unavailable-data message and label style as the today task chart, applied to the today
    ''' project pie chart.
    ''' </summary>
    Private Sub ucTdyPieChartProject_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucTdyPieChartProject.InvalidDataReceived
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
    ''' Same unavailable-data message and label style, applied to the month task pie chart.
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
    ''' Same unavailable-data message and label style, applied to the month project pie chart.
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
    ''' Same unavailable-data message and label style, applied to the thirteen-month timesheet
    ''' chart.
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

    ''' <summary>
    ''' Blanks the six summary labels before calling wp_Fill, so a label that wp_Fill does not set
    ''' again stays empty instead of showing an old value.
    ''' </summary>
    Private Sub pbRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles pbRefresh.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            lblTdyProjectCount.Text = ""
            lblTdyProjectHours.Text = ""
            lblTdySumHours.Text = ""

            lblMnthProjectCount.Text = ""
            lblMnthProjectHours.Text = ""
            lblMnthSumHours.Text = ""
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")

        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
