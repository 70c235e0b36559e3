' Drives the report side of the project manager's report form. It fills the report tree for the
' selected edition, turns the selected node's Tag into the captions shown above the report, and
' handles the quick date menu, Show and Export. The Tag on each tree node is the report id that
' every method here reads: the root carries 0, group nodes carry multiples of 1000, and leaf
' reports carry small numbers. The quick date items set both date pickers and then call
' wp_SetFilterQuery, while wp_SetFilterTitle reads the same pickers back to describe the active
' filter. Option Strict Off lets the Object Tag be used as a String or a Long without casts, and
' each handler shows its own exceptions in a message box.
Option Strict Off
Option Explicit On
Partial Public Class frmPMReport
    Inherits System.Windows.Forms.Form
    Implements IMaster


    ''' <summary>
    ''' Picks the lblCustomTitle caption from the selected report id. Timesheet ids get "Timesheet
    ''' Date", expense ids 51 and 52 get "Expense Date", and 41 and 61 get "Projects". Group nodes
    ''' such as 1000 or 6000 fall to Case Else, which clears the caption.
    ''' </summary>
    Private Sub wp_SetCustomTitle()
        Try
            Dim ls_report_id As String
            ' Tag holds an Integer and becomes a String here, so each Case compares it
            ' numerically: a Tag of 5 gives "5", which matches Case 5. If no node is selected,
            ' SelectedNode is Nothing, and the resulting NullReferenceException is shown by the
            ' Catch below.
            ls_report_id = tvMyReports.SelectedNode.Tag

            ' purpose of this function is to add capability to show any title at the right spot of the page
            Select Case ls_report_id
                ' 1. timesheet
                Case 1001, 4, 5, 6, 9, 21, 63, 7000
                    lblCustomTitle.Text = "Timesheet Date"
                    ' 5. expense
                Case 51, 52
                    lblCustomTitle.Text = "Expense Date"
                    ' 4. master
                Case 41, 61
                    lblCustomTitle.Text = "Projects"


                Case Else
                    lblCustomTitle.Text = ""

            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Builds the lblFilteredBy text that describes the date and project filter for the selected
    ''' report. The cursor is set back after the Try block, so it returns to the arrow on both
    ''' success and error.
    ''' </summary>
    Private Sub wp_SetFilterTitle()
        ' ===============================================
        Me.Cursor = Cursors.WaitCursor
        ' ===============================================
        Try
            Dim ls_report_id As Long
            ' The Tag is converted to Long here. The same Nothing case as in wp_SetCustomTitle
            ' ends in the Catch.
            ls_report_id = tvMyReports.SelectedNode.Tag


            ' Ids that match no Case, including group nodes such as 1000 or 5000, leave
            ' lblFilteredBy with whatever text the previously selected report put there.
            Select Case ls_report_id
                ' These reports have no date filter, so the text is cleared. Ids 41 and 61 still
                ' get the "Projects" caption from wp_SetCustomTitle.
                Case 8, 7, 22, 31, 41, 42, 43, 61, 62
                    lblFilteredBy.Text = ""

                ' The four checked and unchecked combinations of the two pickers choose the
                ' wording. For example, From checked and To unchecked gives "TimeSheet date from "
                ' plus the From date in short date format, and both unchecked gives "All
                ' Timesheets".
                Case 1001, 4, 5, 6, 9, 21, 63, 7000
                    ' timesheet between two dates
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "TimeSheet date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "TimeSheet date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "TimeSheet date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        lblFilteredBy.Text = "All Timesheets"
                    End If
                    ' expense between two dates
                Case 51, 52
                    ' Same four-way choice as the timesheet branch, with expense wording. Both
                    ' pickers unchecked gives "All Expenses".
                    If dtpFromDate.Checked = True And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Expense date for the period " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = True And dtpToDate.Checked = False Then
                        lblFilteredBy.Text = "Expense date from " & FormatDateTime(dtpFromDate.Value, DateFormat.ShortDate)
                    ElseIf dtpFromDate.Checked = False And dtpToDate.Checked = True Then
                        lblFilteredBy.Text = "Expense date till " & FormatDateTime(dtpToDate.Value, DateFormat.ShortDate)
                    Else
                        lblFilteredBy.Text = "All Expenses"
                    End If

            End Select

            'filtrning project combo box
            If cboProject.Enabled = True And cboProject.SelectedValue <> 0 Then
                ' A project counts as chosen when the combo is enabled and its SelectedValue is
                ' not 0. Only a " + " separator is appended, not the project name. And does not
                ' short-circuit, so SelectedValue is evaluated even when the combo is disabled.
                lblFilteredBy.Text = lblFilteredBy.Text & " + "
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        ' ===============================================
        Me.Cursor = Cursors.Arrow
        ' ===============================================
    End Sub

    ''' <summary>
    ''' Exports the report grid to an .xls file and then opens it. Nothing happens when the root
    ''' node (Tag 0) is selected or the grid has no rows. That early exit comes before the wait
    ''' cursor is set, so the cursor is left as it was.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Try
            Dim strNow As String
            Dim strFile As String
            Dim tmePTime As String
            Dim tmpReportName As String
            If tvMyReports.SelectedNode.Tag = 0 Or grdReports.Rows.Count = 0 Then Exit Sub
            Me.Cursor = Cursors.WaitCursor
            strNow = Date.Now.ToShortDateString()
            tmePTime = Date.Now.ToLongTimeString()
            tmpReportName = tvMyReports.SelectedNode.Text

            ' Slashes in the date and colons in the time become underscores, so they do not act as
            ' path separators or drive markers inside the file name.
            strNow = strNow.Replace("/", "_")
            tmePTime = tmePTime.Replace(":", "_")

            Dim strFilePath As String
            ' The export folder is fixed. Directory.CreateDirectory also creates any missing
            ' parent folders, so the export still works where C:\Temp does not exist.
            strFilePath = "C:\Temp\TimeTracker"

            If Not System.IO.Directory.Exists(strFilePath) Then
                System.IO.Directory.CreateDirectory(strFilePath)
            End If

            ' For example, a node titled "Task Summary" gives C:\Temp\TimeTracker\TT_Task Summary_
            ' followed by the date stamp, an underscore, the time stamp and ".xls". The node text
            ' goes into the name unchanged.
            strFile = strFilePath & "\TT_" & tmpReportName & "_" & strNow & "_" & tmePTime & ".xls"
            ' If ExportExcel.Export throws, the message and the opening step are skipped. The
            ' Catch then restores the cursor and shows the error.
            ExportExcel.Export(grdReports, strFile)
            MsgBox("Data exported to Excel ! Filename: " & strFile, MsgBoxStyle.Information, "Export Report")
            ' The file name is shown to the user before the file is opened.
            wp_OpenExcelDocument(strFile)
            strNow = vbNullString
            tmePTime = vbNullString
            strFile = vbNullString
            Me.Cursor = Cursors.Arrow
        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the file through the shell, so Windows starts whichever program is associated with its
    ''' extension, in a maximized window. Disposing the Process object only releases what this code
    ''' holds; the launched program keeps running. Failures, such as a missing association, appear
    ''' in a message box.
    ''' </summary>
    Private Sub wp_OpenExcelDocument(ByVal File As String)
        Try
            Dim proc As New System.Diagnostics.Process
            Dim start As New System.Diagnostics.ProcessStartInfo
            start.FileName = File
            start.UseShellExecute = True
            start.WindowStyle = ProcessWindowStyle.Maximized
            proc.StartInfo = start
            proc.Start()
            proc.Dispose()
            start = Nothing
        Catch ex As Exception
            MsgBox(ex.Message(), MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    Private Sub btnDates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDates.Click
        Me.Cursor = Cursors.WaitCursor
        ' Point is a structure, so assigning Nothing gives 0,0 rather than a null reference.
        Dim pt As Point = Nothing
        Try

            pt.X = 2
            pt.Y = 2
            ' Shows the quick date menu 2 pixels right of and below the top-left corner of
            ' btnDates, measured relative to the button rather than the screen.
            cmsQuickDateQ.Show(btnDates, pt)

            pt = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' All the quick date handlers follow one pattern. A wp_Get helper receives from_dt and to_dt,
    ''' both pickers take those values, and only then is wp_SetFilterQuery called, so the new range
    ''' is in place before the filter is applied.
    ''' </summary>
    Private Sub tsmithisweek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmithisweek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim from_dt As Date
        Dim to_dt As Date
        Try
            ' Current week range.
            wp_GetCurrentWeekDate(from_dt, to_dt)
            dtpFromDate.Value = from_dt
            dtpToDate.Value = to_dt
            wp_SetFilterQuery()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiLastWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLastWeek.Click
        Me.Cursor = Cursors.WaitCursor
        Dim from_dt As Date
        Dim to_dt As Date
        Try
            ' Previous week range; the rest of the flow matches tsmithisweek_Click.
            wp_GetLastWeekDate(from_dt, to_dt)
            dtpFromDate.Value = from_dt
            dtpToDate.Value = to_dt
            wp_SetFilterQuery()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiThisMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiThisMonth.Click
        Me.Cursor = Cursors.WaitCursor

        Dim from_dt As Date
        Dim to_dt As Date
        Try
            ' Current month range.
            wp_GetThisMonthDate(from_dt, to_dt)
            dtpFromDate.Value = from_dt
            dtpToDate.Value = to_dt
            wp_SetFilterQuery()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiLastMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLastMonth.Click
        Me.Cursor = Cursors.WaitCursor
        Dim from_dt As Date
        Dim to_dt As Date
        Try
            ' Previous month range.
            wp_GetLastMonthDate(from_dt, to_dt)
            dtpFromDate.Value = from_dt
            dtpToDate.Value = to_dt
            wp_SetFilterQuery()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiThisYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiThisYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim from_dt As Date
        Dim to_dt As Date
        Try
            ' Current year range.
            wp_GetThisYearDate(from_dt, to_dt)
            dtpFromDate.Value = from_dt
            dtpToDate.Value = to_dt
            wp_SetFilterQuery()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    Private Sub tsmiLastYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLastYear.Click
        Me.Cursor = Cursors.WaitCursor
        Dim from_dt As Date
        Dim to_dt As Date
        Try
            ' Previous year range.
            wp_GetLastYearDate(from_dt, to_dt)
            dtpFromDate.Value = from_dt
            dtpToDate.Value = to_dt
            wp_SetFilterQuery()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Clears both picker check boxes instead of setting dates, which wp_SetFilterTitle shows as
    ''' "All Timesheets" or "All Expenses". Unlike the other quick date items, this one leaves the
    ''' cursor alone.
    ''' </summary>
    Private Sub tsmiAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAll.Click
        Try
            dtpFromDate.Checked = False
            dtpToDate.Checked = False
            wp_SetFilterQuery()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Me.Cursor = Cursors.WaitCursor

        Try
            ' Refresh forces lblRptLoadmsg to paint immediately. wp_ShowReport then runs on the UI
            ' thread, and no other painting happens until it returns.
            lblRptLoadmsg.Refresh()
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally

        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Builds the Enterprise tree: the root, then the Timesheet (4, 5, 6), Master (41, 42), Expense
    ''' (51, 52) and Project (61, 62, 63) groups. Group nodes are bold Verdana 10 and carry 1000,
    ''' 4000, 5000 and 6000, which match no report case in wp_SetCustomTitle or wp_SetFilterTitle.
    ''' Nodes are appended to tvMyReports.Nodes; nothing here clears it first.
    ''' </summary>
    Private Sub wp_FillPMTree_Enterprise()
        Try
            Dim ltn_Main As New TreeNode
            ' Nodes.Add returns the node it creates, which replaces the New TreeNode from the line
            ' above. The string passed becomes the node's first Text and is overwritten on the
            ' next line.
            ltn_Main = tvMyReports.Nodes.Add("Main")
            ltn_Main.Text = "Project Manager"
            ' btnExport_Click checks for this Tag of 0 and refuses to export while the root is
            ' selected.
            ltn_Main.Tag = 0
            ltn_Main.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim ltn_pm_timesheets As New TreeNode
            ltn_pm_timesheets = ltn_Main.Nodes.Add("PMTimesheet")
            ltn_pm_timesheets.Text = "Timesheet"
            ltn_pm_timesheets.Tag = 1000
            ltn_pm_timesheets.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            ' pm - timesheets - timesheetdetails
            Dim ltn_TimesheetDetails As New TreeNode
            ltn_TimesheetDetails = ltn_pm_timesheets.Nodes.Add("TimesheetDetails")
            ltn_TimesheetDetails.Text = "Timesheet Details"
            ltn_TimesheetDetails.Tag = 4

            Dim ltn_ProjectSummary As New TreeNode
            ltn_ProjectSummary = ltn_pm_timesheets.Nodes.Add("ProjectSummary")
            ltn_ProjectSummary.Text = "Project Summary"
            ltn_ProjectSummary.Tag = 5

            Dim ltn_TaskSummary As New TreeNode
            ltn_TaskSummary = ltn_pm_timesheets.Nodes.Add("TaskSummary")
            ltn_TaskSummary.Text = "Task Summary"
            ltn_TaskSummary.Tag = 6

            Dim ltn_Master As New TreeNode
            ltn_Master = ltn_Main.Nodes.Add("Master")
            ltn_Master.Text = "Master"
            ltn_Master.Tag = 4000
            ltn_Master.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim ltn_PMProject As New TreeNode
            ltn_PMProject = ltn_Master.Nodes.Add("Project")
            ltn_PMProject.Text = "Project"
            ltn_PMProject.Tag = 41

            Dim ltn_Work As New TreeNode
            ltn_Work = ltn_Master.Nodes.Add("Work")
            ltn_Work.Text = "Work"
            ltn_Work.Tag = 42

            ' expense 
            Dim ltn_Expense As New TreeNode
            ltn_Expense = ltn_Main.Nodes.Add("Expense")
            ltn_Expense.Text = "Expense"
            ltn_Expense.Tag = 5000
            ltn_Expense.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim ltn_ExpenseSummary As New TreeNode
            ltn_ExpenseSummary = ltn_Expense.Nodes.Add("ExpenseSummary")
            ltn_ExpenseSummary.Text = "Summary"
            ltn_ExpenseSummary.Tag = 51

            Dim ltn_ExpenseDetails As New TreeNode
            ltn_ExpenseDetails = ltn_Expense.Nodes.Add("ExpenseDetail")
            ltn_ExpenseDetails.Text = "Details"
            ltn_ExpenseDetails.Tag = 52

            ' Project
            Dim ltn_Project As New TreeNode
            ltn_Project = ltn_Main.Nodes.Add("Project")
            ltn_Project.Text = "Project"
            ltn_Project.Tag = 6000
            ltn_Project.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            ' project - proejct Empworkhour
            Dim ltn_EstimatedVsActual As New TreeNode()
            ' Tag 61 appears under the Project group here, yet wp_SetCustomTitle captions it
            ' "Projects" and wp_SetFilterTitle clears its filter text.
            ltn_EstimatedVsActual = ltn_Project.Nodes.Add("Projectsummary")
            ltn_EstimatedVsActual.Text = "Estimated Vs Actual"
            ltn_EstimatedVsActual.Tag = 61


            Dim ltn_ProjectEmpsummary As New TreeNode()
            ltn_ProjectEmpsummary = ltn_Project.Nodes.Add("Projectempsummary")
            ltn_ProjectEmpsummary.Text = "Project Summary"
            ltn_ProjectEmpsummary.Tag = 62

            Dim ltn_ProjectDetails As New TreeNode()
            ltn_ProjectDetails = ltn_Project.Nodes.Add("ProjectDetails")
            ltn_ProjectDetails.Text = "Project Details"
            ltn_ProjectDetails.Tag = 63


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Builds the Standard tree: only the root and the Timesheet group with reports 4, 5 and 6. No
    ''' Master, Expense or Project groups are added.
    ''' </summary>
    Private Sub wp_FillPMTree_Standard()
        Try
            Dim ltn_Main As New TreeNode
            ltn_Main = tvMyReports.Nodes.Add("Main")
            ltn_Main.Text = "Project Manager"
            ltn_Main.Tag = 0
            ltn_Main.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim ltn_pm_timesheets As New TreeNode
            ltn_pm_timesheets = ltn_Main.Nodes.Add("PMTimesheet")
            ltn_pm_timesheets.Text = "Timesheet"
            ltn_pm_timesheets.Tag = 1000
            ltn_pm_timesheets.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            ' pm - timesheets - timesheetdetails
            Dim ltn_TimesheetDetails As New TreeNode
            ltn_TimesheetDetails = ltn_pm_timesheets.Nodes.Add("TimesheetDetails")
            ltn_TimesheetDetails.Text = "Timesheet Details"
            ltn_TimesheetDetails.Tag = 4

            Dim ltn_ProjectSummary As New TreeNode
            ltn_ProjectSummary = ltn_pm_timesheets.Nodes.Add("ProjectSummary")
            ltn_ProjectSummary.Text = "Project Summary"
            ltn_ProjectSummary.Tag = 5

            Dim ltn_TaskSummary As New TreeNode
            ltn_TaskSummary = ltn_pm_timesheets.Nodes.Add("TaskSummary")
            ltn_TaskSummary.Text = "Task Summary"
            ltn_TaskSummary.Tag = 6

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Builds the Professional tree: the Timesheet reports, a Master group holding only Project
    ''' (41), and a Project group holding only Estimated Vs Actual (61). It produces the same nodes
    ''' as wp_FillPMTree_Premium.
    ''' </summary>
    Private Sub wp_FillPMTree_Professional()
        Try
            Dim ltn_Main As New TreeNode
            ltn_Main = tvMyReports.Nodes.Add("Main")
            ltn_Main.Text = "Project Manager"
            ltn_Main.Tag = 0
            ltn_Main.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim ltn_pm_timesheets As New TreeNode
            ltn_pm_timesheets = ltn_Main.Nodes.Add("PMTimesheet")
            ltn_pm_timesheets.Text = "Timesheet"
            ltn_pm_timesheets.Tag = 1000
            ltn_pm_timesheets.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            ' pm - timesheets - timesheetdetails
            Dim ltn_TimesheetDetails As New TreeNode
            ltn_TimesheetDetails = ltn_pm_timesheets.Nodes.Add("TimesheetDetails")
            ltn_TimesheetDetails.Text = "Timesheet Details"
            ltn_TimesheetDetails.Tag = 4

            Dim ltn_ProjectSummary As New TreeNode
            ltn_ProjectSummary = ltn_pm_timesheets.Nodes.Add("ProjectSummary")
            ltn_ProjectSummary.Text = "Project Summary"
            ltn_ProjectSummary.Tag = 5

            Dim ltn_TaskSummary As New TreeNode
            ltn_TaskSummary = ltn_pm_timesheets.Nodes.Add("TaskSummary")
            ltn_TaskSummary.Text = "Task Summary"
            ltn_TaskSummary.Tag = 6

            Dim ltn_Master As New TreeNode
            ltn_Master = ltn_Main.Nodes.Add("Master")
            ltn_Master.Text = "Master"
            ltn_Master.Tag = 4000
            ltn_Master.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim ltn_PMProject As New TreeNode
            ' The "Project" key is also used for the Project group below. Each key is only the
            ' starting Text here, so the duplicate has no effect on the tags.
            ltn_PMProject = ltn_Master.Nodes.Add("Project")
            ltn_PMProject.Text = "Project"
            ltn_PMProject.Tag = 41

            ' Project
            Dim ltn_Project As New TreeNode
            ltn_Project = ltn_Main.Nodes.Add("Project")
            ltn_Project.Text = "Project"
            ltn_Project.Tag = 6000
            ltn_Project.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            ' project - proejct Empworkhour
            Dim ltn_EstimatedVsActual As New TreeNode()
            ltn_EstimatedVsActual = ltn_Project.Nodes.Add("Projectsummary")
            ltn_EstimatedVsActual.Text = "Estimated Vs Actual"
            ltn_EstimatedVsActual.Tag = 61

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Builds the same nodes with the same tags as wp_FillPMTree_Professional: Timesheet with 4, 5
    ''' and 6, Master with 41, and Project with 61.
    ''' </summary>
    Private Sub wp_FillPMTree_Premium()
        Try
            Dim ltn_Main As New TreeNode
            ltn_Main = tvMyReports.Nodes.Add("Main")
            ltn_Main.Text = "Project Manager"
            ltn_Main.Tag = 0
            ltn_Main.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim ltn_pm_timesheets As New TreeNode
            ltn_pm_timesheets = ltn_Main.Nodes.Add("PMTimesheet")
            ltn_pm_timesheets.Text = "Timesheet"
            ltn_pm_timesheets.Tag = 1000
            ltn_pm_timesheets.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            ' pm - timesheets - timesheetdetails
            Dim ltn_TimesheetDetails As New TreeNode
            ltn_TimesheetDetails = ltn_pm_timesheets.Nodes.Add("TimesheetDetails")
            ltn_TimesheetDetails.Text = "Timesheet Details"
            ltn_TimesheetDetails.Tag = 4

            Dim ltn_ProjectSummary As New TreeNode
            ltn_ProjectSummary = ltn_pm_timesheets.Nodes.Add("ProjectSummary")
            ltn_ProjectSummary.Text = "Project Summary"
            ltn_ProjectSummary.Tag = 5

            Dim ltn_TaskSummary As New TreeNode
            ltn_TaskSummary = ltn_pm_timesheets.Nodes.Add("TaskSummary")
            ltn_TaskSummary.Text = "Task Summary"
            ltn_TaskSummary.Tag = 6

            Dim ltn_Master As New TreeNode
            ltn_Master = ltn_Main.Nodes.Add("Master")
            ltn_Master.Text = "Master"
            ltn_Master.Tag = 4000
            ltn_Master.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim ltn_PMProject As New TreeNode
            ltn_PMProject = ltn_Master.Nodes.Add("Project")
            ltn_PMProject.Text = "Project"
            ltn_PMProject.Tag = 41

            ' Project
            Dim ltn_Project As New TreeNode
            ltn_Project = ltn_Main.Nodes.Add("Project")
            ltn_Project.Text = "Project"
            ltn_Project.Tag = 6000
            ltn_Project.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            ' project - proejct Empworkhour
            Dim ltn_EstimatedVsActual As New TreeNode()
            ltn_EstimatedVsActual = ltn_Project.Nodes.Add("Projectsummary")
            ltn_EstimatedVsActual.Text = "Estimated Vs Actual"
            ltn_EstimatedVsActual.Tag = 61

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
End Class
