Imports Infragistics.Win.UltraWinChart

''' <summary>
''' The organization's hours: today's and this month's employees and projects with their hours and
''' the hours by task and project, and the total hours of the last thirteen months.
''' </summary>
Partial Public Class frmOrganizationDashboard
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The shared start of the FROM clause opens two parentheses and closes one, so every caller
    ''' must close the outer one, either with ")" straight after it for the plain
    ''' timesheet-to-detail join or after one more INNER JOIN.
    ''' </summary>
    Private Const cs_Detail As String = " FROM ((Timesheet t INNER JOIN TimesheetDetail td ON t.tmID = td.tmID)"

    Private Sub frmOrganizationDashboard_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Clears the reference ObjectForm holds to this form once the form has closed.
            ObjectForm.objfrmOrgDashboard = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub frmOrganizationDashboard_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            Me.WindowState = FormWindowState.Maximized
            ' The heading shows the month abbreviation and the four-digit year of the current
            ' date.
            lblCurrMonth.Text = Format(Today.Date, "MMM yyyy")
            ' The tabs are filled before the selection is set, so the This Month tab is already
            ' complete when it appears. When this changes the selection,
            ' utcOrgDashboard_SelectedTabChanged sets the heading.
            wp_Fill()
            utcOrgDashboard.Tabs("tbThisMonth").Selected = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Fill()
        Dim ld_FromDate, ld_ToDate As Date
        ' DatePeriod fills both dates by reference. The same two variables are reused for the
        ' month at the next call.
        clsApp.DatePeriod.Current.Today(ld_FromDate, ld_ToDate)
        wp_FillPeriod(ld_FromDate, ld_ToDate, lblTdyEmployeeCount, lblTdyEmployeeHours, lblTdyProjectCount, lblTdyProjectHours, ucTdyPieChartTask, ucTdyPieChartProject)
        clsApp.DatePeriod.Current.Month(ld_FromDate, ld_ToDate)
        wp_FillPeriod(ld_FromDate, ld_ToDate, lblMnthEmployeeCount, lblMnthEmployeeHours, lblMnthProjectCount, lblMnthProjectHours, ucMnthPieChartTask, ucMnthPieChartProject)
        ' The thirteen-month chart works out its own range from Today and does not use the period
        ' dates above.
        wp_Fill_TimesheetChart()
    End Sub

    ''' <summary>
    ''' One tab's figures for the period: the employees with a timesheet and their hours, the
    ''' projects worked on and their hours, and the hours by task and by project.
    ''' </summary>
    Private Sub wp_FillPeriod(ByVal FromDate As Date, ByVal ToDate As Date, ByVal EmployeeCount As Label, ByVal EmployeeHours As Label, ByVal ProjectCount As Label, ByVal ProjectHours As Label, ByVal TaskChart As UltraChart, ByVal ProjectChart As UltraChart)
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Counting over a DISTINCT subquery gives the number of different employees rather
            ' than timesheet rows. @p0 and @p1 take FromDate and ToDate in that order, and BETWEEN
            ' includes both ends.
            EmployeeCount.Text = wf_Value("SELECT COUNT(*) FROM (SELECT DISTINCT empID FROM Timesheet WHERE tmDate BETWEEN @p0 AND @p1) T", FromDate, ToDate)
            ' Employee hours sum the timesheet header's tmNoOfHours, while project hours sum the
            ' detail rows' tmdNoOfHours, so the two figures can differ. A period with no rows
            ' shows "0 hours".
            EmployeeHours.Text = wf_Value("SELECT SUM(tmNoOfHours) FROM Timesheet WHERE tmDate BETWEEN @p0 AND @p1", FromDate, ToDate) & " hours"
            ' Detail rows without a project (PMID 0) count for neither projects nor project hours.
            ProjectCount.Text = wf_Value("SELECT COUNT(*) FROM (SELECT DISTINCT td.PMID" & cs_Detail & ") WHERE t.tmDate BETWEEN @p0 AND @p1 AND td.PMID > 0) T", FromDate, ToDate)
            ' The ")" after cs_Detail closes the outer join parenthesis before WHERE.
            ProjectHours.Text = wf_Value("SELECT SUM(td.tmdNoOfHours)" & cs_Detail & ") WHERE t.tmDate BETWEEN @p0 AND @p1 AND td.PMID > 0", FromDate, ToDate) & " hours"
            ' The task chart has no PMID filter, so it includes detail rows without a project.
            ' Detail rows whose tsID matches no Task are dropped by the inner join, and tasks that
            ' share a name merge into one slice.
            TaskChart.DataSource = clsDataStore.Access.FillStatement("SELECT tk.tsName AS [Task],SUM(td.tmdNoOfHours) AS [Hours]" & cs_Detail & " INNER JOIN Task tk ON tk.tsID = td.tsID) WHERE t.tmDate BETWEEN @p0 AND @p1 GROUP BY tk.tsName", FromDate, ToDate)
            ' Detail rows whose PMID matches no Project row are left out. Projects that share a
            ' name are summed together.
            ProjectChart.DataSource = clsDataStore.Access.FillStatement("SELECT p.PMName AS [Project],SUM(td.tmdNoOfHours) AS [Hours]" & cs_Detail & " INNER JOIN Project p ON p.PMID = td.PMID) WHERE t.tmDate BETWEEN @p0 AND @p1 GROUP BY p.PMName", FromDate, ToDate)
        Catch ex As Exception
            ' An error stops the remaining steps. Controls already set keep their new values, and
            ' the rest keep their old ones.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ' The query's value for the period, 0 for the NULL of a sum over no rows.
    Private Function wf_Value(ByVal SQL As String, ByVal FromDate As Date, ByVal ToDate As Date) As Object
        Dim lo_Value As Object = clsDataStore.Access.GetSingleValue(SQL, FromDate, ToDate)
        Return If(IsDBNull(lo_Value), 0, lo_Value)
    End Function

    ''' <summary>
    ''' The hours of each month from twelve months ago to this month. With no hours at all the chart
    ''' shows its no-data text rather than thirteen empty columns.
    ''' </summary>
    Private Sub wp_Fill_TimesheetChart()
        ' Takes the first day of the current month and goes back twelve months. With the current
        ' month m of year Y, this gives m of Y-1, so the chart covers thirteen months ending with
        ' the current one.
        Dim ld_First As Date = New Date(Today.Year, Today.Month, 1).AddMonths(-12)
        Dim ldt_Months As New DataTable
        Dim li_Month As Integer
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Every month gets a row with 0 hours up front, so months without timesheets still
            ' appear as columns. Row index n stands for ld_First plus n months.
            ldt_Months.Columns.Add("TimesheetMonthYear", GetType(String))
            ldt_Months.Columns.Add("Hours", GetType(Double))
            For li_Month = 0 To 12
                ldt_Months.Rows.Add(Format(ld_First.AddMonths(li_Month), "MMM yy"), 0)
            Next
            For Each lo_Row As DataRow In clsDataStore.Access.FillStatement("SELECT YEAR(tmDate) AS Y,MONTH(tmDate) AS M,SUM(tmNoOfHours) AS H FROM Timesheet WHERE tmDate BETWEEN @p0 AND @p1 GROUP BY YEAR(tmDate),MONTH(tmDate)", ld_First, Today).Rows
                ' Turns year and month into a row index. With ld_First in month 3 of year Y, a
                ' result for month 2 of Y+1 gives 1*12 + 2 - 3 = 11. The query's range keeps the
                ' index between 0 and 12.
                li_Month = (CInt(lo_Row("Y")) - ld_First.Year) * 12 + CInt(lo_Row("M")) - ld_First.Month
                ' A NULL sum leaves that month at the 0 it was given.
                If Not IsDBNull(lo_Row("H")) Then ldt_Months.Rows(li_Month)("Hours") = lo_Row("H")
            Next
            ' Compute adds Hours over all thirteen rows. A total of 0 binds Nothing instead of the
            ' table.
            chtTimesheet.DataSource = If(CDbl(ldt_Months.Compute("SUM(Hours)", "")) = 0, Nothing, ldt_Months)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub pbRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles pbRefresh.Click
        Try
            ' Re-reads today and the month from DatePeriod at click time, then refills both tabs
            ' and the monthly chart.
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ' The heading names the tab shown, as in frmMyDashboard.
    Private Sub utcOrgDashboard_SelectedTabChanged(ByVal sender As Object, ByVal e As Infragistics.Win.UltraWinTabControl.SelectedTabChangedEventArgs) Handles utcOrgDashboard.SelectedTabChanged
        ' The keys must match the tab keys set in the designer. Any other key leaves the heading
        ' unchanged.
        Select Case utcOrgDashboard.SelectedTab.Key
            Case "tbToday"
                lblSelectedName.Text = "Today's Summary"
            Case "tbThisMonth"
                lblSelectedName.Text = "This Month's Summary"
            Case "tbSummary"
                lblSelectedName.Text = "Monthwise Summary"
        End Select
    End Sub

    ' A chart with nothing to draw says so in grey text.
    Private Sub wp_Chart_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles chtTimesheet.InvalidDataReceived, ucMnthPieChartProject.InvalidDataReceived, ucMnthPieChartTask.InvalidDataReceived, ucTdyPieChartTask.InvalidDataReceived, ucTdyPieChartProject.InvalidDataReceived
        Try
            ' This one handler serves all five dashboard charts.
            e.Text = "Chart Data Unavailable."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 10, FontStyle.Regular)
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

End Class
