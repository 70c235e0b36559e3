' Builds the organization report tree, then drives each report from it: the filter controls a
' report needs are turned on, the report is run, and quick date ranges and an Excel export are
' offered. wp_FillOrgTree tags every node with a TreeNodeType value. tvOrgReports_AfterSelect
' reads that tag twice: first to turn the date, project, task and employee controls on or off,
' then to decide whether to call wp_ShowReport straight away. The quick date menu items write a
' range into dtpFromDate and dtpToDate, or clear both for "All", and then call wp_SetFilterQuery.
' Every handler catches its own exceptions and shows them in a message box instead of letting them
' escape to the form.
#Region "Imports "

Imports Infragistics.Win.UltraWinEditors
Imports Infragistics.Win.UltraWinGrid
Imports System.IO

#End Region

Partial Public Class frmOrganizationReport
    Inherits System.Windows.Forms.Form
    Implements IMaster


#Region "Events"

#Region "Buttons Click"

    ''' <summary>
    ''' Any error raised while closing is caught and shown, so the handler never throws back into
    ''' the Windows Forms message loop.
    ''' </summary>
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub


    ''' <summary>
    ''' Writes the grid's rows to an .xls file whose name is built from the selected report's text
    ''' and the current date and time, tells the user where it went, and then opens it.
    ''' </summary>
    Private Sub btnExport_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


        Try
            Dim ls_FileName As String
            Dim ls_Date As String
            Dim ls_Time As String
            Dim ls_ReportName As String
            ' Nothing is exported when the Organization root node is selected or when the grid has
            ' no rows, so an empty or root-level export never creates a file.
            If tvOrgReports.SelectedNode.Tag = TreeNodeType.Report_Organization Or grdReports.Rows.Count = 0 Then
                Exit Sub
            End If

            Me.Cursor = Cursors.WaitCursor

            ' The date and time text follow the current culture's short date and long time
            ' patterns, so the pieces that end up in the file name vary with regional settings.
            ls_Date = DateTime.Now.ToShortDateString()
            ls_Time = DateTime.Now.ToLongTimeString()
            ls_ReportName = tvOrgReports.SelectedNode.Text

            'Replace for date and time to store in Particular format
            ls_Date = ls_Date.Replace("/", "_")
            ' A slash would read as a folder separator and a colon is not allowed in a Windows
            ' file name, so both become underscores; for example, a time of 14:05:09 becomes
            ' 14_05_09.
            ls_Time = ls_Time.Replace(":", "_")

            ' CreateDirectory also builds any missing parent folders, so the export works on a
            ' machine where neither folder exists yet.
            Dim ls_FolderName As String = "C:\Temp\TimeTracker"

            If Not Directory.Exists(ls_FolderName) Then
                Directory.CreateDirectory(ls_FolderName)
            End If

            ' Example: selecting "Timesheet Summary" at 14:05:09 gives a name that starts with
            ' TT_Timesheet Summary_, then the date, then _14_05_09.xls. The node text goes in
            ' unchanged, so spaces and hyphens are kept. Two exports of the same report within the
            ' same second get the same name.
            ls_FileName = ls_FolderName & "\TT_" & ls_ReportName & "_" & ls_Date & "_" & ls_Time & ".xls"

            ' The success message and the opening of the file below run only if this call returns
            ' without throwing; if it throws, control jumps to the catch.
            ExportExcel.Export(grdReports, ls_FileName)

            MsgBox("Data exported to Excel ! Filename: " & ls_FileName, MsgBoxStyle.Information, "Export Report")

            ' The file opens in whatever application Windows associates with .xls, through
            ' wp_OpenExcelDocument.
            wp_OpenExcelDocument(ls_FileName)

            'Clear variables
            ls_Date = Nothing
            ls_Time = Nothing
            ls_FileName = Nothing

            ' The cursor is reset here on success and again in the catch, because a failure skips
            ' this line.
            Me.Cursor = Cursors.Arrow

        Catch ex As Exception
            Me.Cursor = Cursors.Arrow
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the given file through the shell so the program registered for its extension handles
    ''' it, in a maximized window. If there is no associated program or the file is missing, Start
    ''' throws, and the catch shows the error. Disposing the Process object only frees its handle;
    ''' the opened program keeps running.
    ''' </summary>
    Private Sub wp_OpenExcelDocument(ByVal File As String)

        Try

            'Declare the Process
            Dim P As New Process()
            'Create instance of ProcessStartInfo Object
            Dim PSI As New ProcessStartInfo()

            'Set the file to open
            PSI.FileName = File
            'Set the User Shell Execute to True to Open Document using Default Application
            PSI.UseShellExecute = True
            'Set the Window Style as Maximize
            PSI.WindowStyle = ProcessWindowStyle.Maximized
            'Assign the ProcessStartInfo to PSI
            P.StartInfo = PSI
            'Start the Document using Start Method by Passing PSI Parameters
            P.Start()
            'Dispose the Process
            P.Dispose()
            'Clear the Instance
            PSI = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub


#End Region

#Region "TreeView"

    ''' <summary>
    ''' Runs on every tree selection. The first Select turns on only the filters the chosen report
    ''' uses. The second Select runs the report at once unless the node is a category heading. The
    ''' cursor is set before the Try and reset after it, so it returns to the arrow even after an
    ''' error.
    ''' </summary>
    Private Sub tvOrgReports_AfterSelect(ByVal sender As Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvOrgReports.AfterSelect

        Me.Cursor = Cursors.WaitCursor

        Try

            ' The tag stored on each node by wp_FillOrgTree picks the branch in both Select blocks
            ' below.
            Dim ll_ReportID As String = tvOrgReports.SelectedNode.Tag
            Select Case ll_ReportID

                ' These reports use every filter: the date range, the quick date button, and the
                ' project, task and employee combos.
                Case TreeNodeType.Report_Timesheet_TimeSheetDetails, TreeNodeType.Report_Expense_Summary, _
                     TreeNodeType.Report_Expense_Details, TreeNodeType.Report_Project_ProjectDetails, _
                     TreeNodeType.Report_Designation_DesignationTask

                    lblFromDate.Enabled = True
                    dtpFromDate.Enabled = True
                    lblToDate.Enabled = True
                    dtpToDate.Enabled = True
                    btnDates.Enabled = True
                    btnShow.Enabled = True
                    cboProject.Enabled = True
                    cboTask.Enabled = True
                    cboEmployee.Enabled = True
                    lblemp.Enabled = True
                    lblProject.Enabled = True
                    lblTask.Enabled = True

                ' Project Summary takes no date range, so the dates and the quick date button are
                ' off, while project, task and employee stay on.
                Case TreeNodeType.Report_Project_ProjectEmpSummary

                    lblFromDate.Enabled = False
                    dtpFromDate.Enabled = False
                    lblToDate.Enabled = False
                    dtpToDate.Enabled = False
                    btnDates.Enabled = False
                    btnShow.Enabled = True
                    cboProject.Enabled = True
                    cboTask.Enabled = True
                    cboEmployee.Enabled = True
                    lblemp.Enabled = True
                    lblProject.Enabled = True
                    lblTask.Enabled = True

                ' Timesheet Project Summary filters by dates, project and employee; the task combo
                ' and its label are off.
                Case TreeNodeType.Report_Timesheet_ProjectSummary
                    lblFromDate.Enabled = True
                    dtpFromDate.Enabled = True
                    lblToDate.Enabled = True
                    dtpToDate.Enabled = True
                    btnDates.Enabled = True
                    btnShow.Enabled = True
                    cboProject.Enabled = True
                    cboTask.Enabled = False
                    cboEmployee.Enabled = True
                    lblemp.Enabled = True
                    lblProject.Enabled = True
                    lblTask.Enabled = False

                ' Task Summary is the mirror of the case above: dates, task and employee are on
                ' and project is off.
                Case TreeNodeType.Report_Timesheet_TimeSheetTaskSummary
                    lblFromDate.Enabled = True
                    dtpFromDate.Enabled = True
                    lblToDate.Enabled = True
                    dtpToDate.Enabled = True
                    btnDates.Enabled = True
                    btnShow.Enabled = True
                    cboProject.Enabled = False
                    cboTask.Enabled = True
                    cboEmployee.Enabled = True
                    lblemp.Enabled = True
                    lblProject.Enabled = False
                    lblTask.Enabled = True

                ' These four reports filter only by date range and employee.
                Case TreeNodeType.Report_Timesheet_TimeSheetSummary, TreeNodeType.Report_Leave_Details, _
                     TreeNodeType.Report_Timesheet_TimeInOut, TreeNodeType.Report_Timesheet_EmployeeCosting

                    lblFromDate.Enabled = True
                    dtpFromDate.Enabled = True
                    lblToDate.Enabled = True
                    dtpToDate.Enabled = True
                    btnDates.Enabled = True
                    btnShow.Enabled = True
                    cboProject.Enabled = False
                    cboTask.Enabled = False
                    cboEmployee.Enabled = True
                    lblemp.Enabled = True
                    lblProject.Enabled = False
                    lblTask.Enabled = False

                ' Leave Summary filters by employee alone, with no date range.
                Case TreeNodeType.Report_Leave_Summary

                    lblFromDate.Enabled = False
                    dtpFromDate.Enabled = False
                    lblToDate.Enabled = False
                    dtpToDate.Enabled = False
                    btnDates.Enabled = False
                    btnShow.Enabled = True
                    cboProject.Enabled = False
                    cboTask.Enabled = False
                    cboEmployee.Enabled = True
                    lblemp.Enabled = True
                    lblProject.Enabled = False
                    lblTask.Enabled = False

                ' Designation Summary filters by project alone; both the employee and task
                ' controls are off.
                Case TreeNodeType.Report_Designation_Summary

                    lblFromDate.Enabled = False
                    dtpFromDate.Enabled = False
                    lblToDate.Enabled = False
                    dtpToDate.Enabled = False
                    btnDates.Enabled = False
                    btnShow.Enabled = True
                    cboProject.Enabled = True
                    cboTask.Enabled = False
                    cboEmployee.Enabled = False
                    lblemp.Enabled = False
                    lblProject.Enabled = True
                    lblTask.Enabled = False

                ' Reaches the category headings and every report not listed above, such as Last
                ' Submitted Timesheet, Forgot Timesheet, the Holiday list, all Master reports,
                ' Estimated Vs Actual and Last Timesheet. All filters and the Show button are
                ' turned off for them.
                Case Else

                    lblFromDate.Enabled = False
                    dtpFromDate.Enabled = False
                    lblToDate.Enabled = False
                    dtpToDate.Enabled = False
                    btnDates.Enabled = False
                    btnShow.Enabled = False
                    cboProject.Enabled = False
                    cboTask.Enabled = False
                    cboEmployee.Enabled = False
                    lblemp.Enabled = False
                    lblProject.Enabled = False
                    lblTask.Enabled = False

            End Select

            ' The nine category tags only set up controls, and any other tag loads its report at
            ' once. Example: clicking the "Leave" heading turns everything off and loads nothing,
            ' while clicking "Leave > Summary" turns on the employee combo and calls wp_ShowReport
            ' without waiting for Show.
            Select Case ll_ReportID

                Case TreeNodeType.Report_Organization, TreeNodeType.Report_Timesheet, _
                     TreeNodeType.Report_Leave, TreeNodeType.Report_Expense, TreeNodeType.Report_Holiday, _
                     TreeNodeType.Report_Master, TreeNodeType.Report_Project, TreeNodeType.Report_Designation, _
                     TreeNodeType.Report_Others

                    ' Exit Select just ends this Select; the heading case does no further work.
                    Exit Select

                Case Else
                    wp_ShowReport()
                    Exit Select

            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

#End Region

#Region "Date Filter"

    ''' <summary>
    ''' Drops the quick date menu just inside the button's top-left corner; the offset of 2,2 is
    ''' measured from the button, not from the form.
    ''' </summary>
    Private Sub btnDates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDates.Click

        Me.Cursor = Cursors.WaitCursor

        Try

            Dim ls_RelativePopLocation As Point = New Point()
            ls_RelativePopLocation.X = 2
            ls_RelativePopLocation.Y = 2
            Me.cmsQuickDateQ.Show(Me.btnDates, ls_RelativePopLocation)

            'Clear used variables
            ls_RelativePopLocation = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Fills the pickers with the current week through wp_GetCurrentWeekDate. Both bounds are
    ''' written before wp_SetFilterQuery is called, so that call runs only after the new range is
    ''' fully in place.
    ''' </summary>
    Private Sub tsmithisweek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmithisweek.Click

        Me.Cursor = Cursors.WaitCursor

        Try

            Dim ld_FromDate As DateTime
            Dim ld_ToDate As DateTime

            'Get Current Week Dates
            wp_GetCurrentWeekDate(ld_FromDate, ld_ToDate)

            dtpFromDate.Value = ld_FromDate
            dtpToDate.Value = ld_ToDate

            'Set the Filter Query on the Basis of Dates
            wp_SetFilterQuery()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Same sequence as the "this week" item, but the bounds come from wp_GetLastWeekDate.
    ''' </summary>
    Private Sub tsmiLastWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLastWeek.Click

        Me.Cursor = Cursors.WaitCursor

        Try

            Dim ld_FromDate As DateTime
            Dim ld_ToDate As DateTime

            'Get Last Week Dates
            wp_GetLastWeekDate(ld_FromDate, ld_ToDate)

            dtpFromDate.Value = ld_FromDate
            dtpToDate.Value = ld_ToDate

            'Set the Filter Query on the Basis of Dates
            wp_SetFilterQuery()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Same sequence, with the current month's bounds from wp_GetThisMonthDate.
    ''' </summary>
    Private Sub tsmiThisMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiThisMonth.Click

        Me.Cursor = Cursors.WaitCursor

        Try

            Dim ld_FromDate As DateTime
            Dim ld_ToDate As DateTime

            'Get This Month Dates
            wp_GetThisMonthDate(ld_FromDate, ld_ToDate)

            dtpFromDate.Value = ld_FromDate
            dtpToDate.Value = ld_ToDate

            'Set the Filter Query on the Basis of Dates
            wp_SetFilterQuery()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Same sequence, with the previous month's bounds from wp_GetLastMonthDate.
    ''' </summary>
    Private Sub tsmiLastMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLastMonth.Click

        Me.Cursor = Cursors.WaitCursor

        Try

            Dim ld_FromDate As DateTime
            Dim ld_ToDate As DateTime

            'Get Last Month Dates
            wp_GetLastMonthDate(ld_FromDate, ld_ToDate)

            dtpFromDate.Value = ld_FromDate
            dtpToDate.Value = ld_ToDate

            'Set the Filter Query on the Basis of Dates
            wp_SetFilterQuery()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Same sequence, with the current year's bounds from wp_GetThisYearDate.
    ''' </summary>
    Private Sub tsmiThisYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiThisYear.Click

        Me.Cursor = Cursors.WaitCursor

        Try

            Dim ld_FromDate As DateTime
            Dim ld_ToDate As DateTime

            'Get This Year Dates
            wp_GetThisYearDate(ld_FromDate, ld_ToDate)

            dtpFromDate.Value = ld_FromDate
            dtpToDate.Value = ld_ToDate

            'Set the Filter Query on the Basis of Dates
            wp_SetFilterQuery()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

    ''' <summary>
    ''' Same sequence, with the previous year's bounds from wp_GetLastYearDate.
    ''' </summary>
    Private Sub tsmiLastYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLastYear.Click
        Me.Cursor = Cursors.WaitCursor

        Try

            Dim ld_FromDate As DateTime
            Dim ld_ToDate As DateTime

            'Get Last Year Dates
            wp_GetLastYearDate(ld_FromDate, ld_ToDate)
            dtpFromDate.Value = ld_FromDate
            dtpToDate.Value = ld_ToDate

            'Set the Filter Query on the Basis of Dates
            wp_SetFilterQuery()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Instead of writing dates, both pickers are unchecked, which marks them as having no bound
    ''' while their Value stays as it was. Unlike the other menu items, this one does not change the
    ''' cursor.
    ''' </summary>
    Private Sub tsmiAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAll.Click

        Try
            'Set the From Date and To Date Blank, so that Data is displayed for All the Period
            dtpFromDate.Checked = False
            dtpToDate.Checked = False

            'Set the Filter Query on the Basis of Dates
            wp_SetFilterQuery()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

#End Region

    ''' <summary>
    ''' Refresh repaints the loading label right away, so it is visible before wp_ShowReport blocks
    ''' the UI thread while the report loads.
    ''' </summary>
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click

        Me.Cursor = Cursors.WaitCursor

        Try

            lblRptLoadmsg.Refresh()

            wp_ShowReport()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally


        End Try

        Me.Cursor = Cursors.Arrow

    End Sub

#End Region

#Region "Add Treeview Item"

    ''' <summary>
    ''' Builds a fixed tree: one root, eight bold category headings under it, and the report leaves
    ''' under each heading. Nodes are appended without clearing the tree first, so it expects
    ''' tvOrgReports to be empty. The Tag on each node is the only link to the branches in
    ''' tvOrgReports_AfterSelect, so a new report needs a matching tag there too.
    ''' </summary>
    Private Sub wp_FillOrgTree()

        Try

            'Main Reports Node
            Dim tnRootTreeNode As New TreeNode
            ' Nodes.Add with a string sets only the node's initial text, which the next line
            ' replaces; "Main" and the other strings passed to Add are never shown.
            tnRootTreeNode = tvOrgReports.Nodes.Add("Main")
            tnRootTreeNode.Text = "Organization"
            tnRootTreeNode.Tag = TreeNodeType.Report_Organization
            tnRootTreeNode.NodeFont = New System.Drawing.Font("Verdana", 10, FontStyle.Bold)

            'Timesheet

            Dim tnTimesheet As New TreeNode
            ' The Timesheet heading holds eight reports, listed in the order they are added below.
            tnTimesheet = tnRootTreeNode.Nodes.Add("OrgTimesheet")
            tnTimesheet.Text = "Timesheet"
            tnTimesheet.Tag = TreeNodeType.Report_Timesheet
            tnTimesheet.NodeFont = New System.Drawing.Font("Verdana", 10, FontStyle.Bold)

            Dim TimeSheetInOutOrg As New TreeNode
            TimeSheetInOutOrg = tnTimesheet.Nodes.Add("Timesheet")
            TimeSheetInOutOrg.Text = "Time In-Out"
            TimeSheetInOutOrg.Tag = TreeNodeType.Report_Timesheet_TimeInOut

            Dim tnTimeSheetReport As New TreeNode
            tnTimeSheetReport = tnTimesheet.Nodes.Add("TimesheetSummary")
            tnTimeSheetReport.Text = "Timesheet Summary"
            tnTimeSheetReport.Tag = TreeNodeType.Report_Timesheet_TimeSheetSummary

            Dim tnTimeSheetDetailReport As New TreeNode
            tnTimeSheetDetailReport = tnTimesheet.Nodes.Add("TimesheetDetails")
            tnTimeSheetDetailReport.Text = "Timesheet Details"
            tnTimeSheetDetailReport.Tag = TreeNodeType.Report_Timesheet_TimeSheetDetails

            Dim tnOrganizationLastTimesheet As New TreeNode
            tnOrganizationLastTimesheet = tnTimesheet.Nodes.Add("TimesheetLastSubmitted")
            tnOrganizationLastTimesheet.Text = "Last Submitted Timesheet"
            ' Last Submitted Timesheet and Forgot Timesheet have no branch of their own in the
            ' control setup, so they run with every filter turned off.
            tnOrganizationLastTimesheet.Tag = TreeNodeType.Report_Timesheet_TimeSheetLastSubmitted

            Dim tnOrgProjectSummaryReport As New TreeNode
            tnOrgProjectSummaryReport = tnTimesheet.Nodes.Add("ProjectSummary")
            tnOrgProjectSummaryReport.Text = "Project Summary"
            tnOrgProjectSummaryReport.Tag = TreeNodeType.Report_Timesheet_ProjectSummary

            Dim tnOrgTaskSummaryReport As New TreeNode
            tnOrgTaskSummaryReport = tnTimesheet.Nodes.Add("TaskSummary")
            tnOrgTaskSummaryReport.Text = "Task Summary"
            tnOrgTaskSummaryReport.Tag = TreeNodeType.Report_Timesheet_TimeSheetTaskSummary

            Dim tnOrgEmpCosting As New TreeNode
            tnOrgEmpCosting = tnTimesheet.Nodes.Add("EmployeeCosting")
            tnOrgEmpCosting.Text = "Employee Costing"
            tnOrgEmpCosting.Tag = TreeNodeType.Report_Timesheet_EmployeeCosting

            Dim tnOrganizationForgotTimesheet As New TreeNode
            tnOrganizationForgotTimesheet = tnTimesheet.Nodes.Add("ForgotTimesheet")
            tnOrganizationForgotTimesheet.Text = "Forgot Timesheet"
            tnOrganizationForgotTimesheet.Tag = TreeNodeType.Report_Timesheet_ForgotTimesheet

            'Leave
            Dim tnLeave As New TreeNode
            ' Under Leave, Details filters by dates and employee, while Summary filters by
            ' employee only.
            tnLeave = tnRootTreeNode.Nodes.Add("Leave")
            tnLeave.Text = "Leave"
            tnLeave.Tag = TreeNodeType.Report_Leave
            tnLeave.NodeFont = New System.Drawing.Font("Verdana", 10, FontStyle.Bold)

            Dim tnLeaveReports As New TreeNode
            tnLeaveReports = tnLeave.Nodes.Add("LeaveDetails")
            tnLeaveReports.Text = "Details"
            tnLeaveReports.Tag = TreeNodeType.Report_Leave_Details

            Dim tnOrgLeaveSummary As New TreeNode
            tnOrgLeaveSummary = tnLeave.Nodes.Add("LeaveSummary")
            tnOrgLeaveSummary.Text = "Summary"
            tnOrgLeaveSummary.Tag = TreeNodeType.Report_Leave_Summary

            'Expense
            Dim tnExpense As New TreeNode
            ' Both Expense reports, Summary and Details, use every filter.
            tnExpense = tnRootTreeNode.Nodes.Add("Expense")
            tnExpense.Text = "Expense"
            tnExpense.Tag = TreeNodeType.Report_Expense
            tnExpense.NodeFont = New System.Drawing.Font("Verdana", 10, FontStyle.Bold)
            'Summary
            Dim tnExpenseSummary As New TreeNode
            tnExpenseSummary = tnExpense.Nodes.Add("ExpenseSummary")
            tnExpenseSummary.Text = "Summary"
            tnExpenseSummary.Tag = TreeNodeType.Report_Expense_Summary
            Dim tnExpenseDetail As New TreeNode
            tnExpenseDetail = tnExpense.Nodes.Add("ExpenseDetail")
            tnExpenseDetail.Text = "Details"
            tnExpenseDetail.Tag = TreeNodeType.Report_Expense_Details


            'Holiday
            Dim tnHoliday As New TreeNode
            ' The Holiday list leaf falls into the catch-all branch, so it loads with no filters.
            tnHoliday = tnRootTreeNode.Nodes.Add("Holiday")
            tnHoliday.Text = "Holiday"
            tnHoliday.Tag = TreeNodeType.Report_Holiday
            tnHoliday.NodeFont = New System.Drawing.Font("Verdana", 10, FontStyle.Bold)

            Dim tnHolidayList As New TreeNode
            tnHolidayList = tnHoliday.Nodes.Add("HolidayList")
            tnHolidayList.Text = "List"
            tnHolidayList.Tag = TreeNodeType.Report_HolidayList_List

            'Master
            Dim tnMaster As New TreeNode
            ' None of the eight Master reports has a branch in the control setup, so each loads
            ' with all filter controls turned off.
            tnMaster = tnRootTreeNode.Nodes.Add("Master")
            tnMaster.Text = "Master"
            tnMaster.Tag = TreeNodeType.Report_Master
            tnMaster.NodeFont = New System.Drawing.Font("Verdana", 10, FontStyle.Bold)

            Dim tnTimeSheetMasterReportEmp As New TreeNode
            tnTimeSheetMasterReportEmp = tnMaster.Nodes.Add("Employee")
            tnTimeSheetMasterReportEmp.Text = "Employee"
            tnTimeSheetMasterReportEmp.Tag = TreeNodeType.Report_Master_Employee

            Dim tnTimeSheetMasterReportTask As New TreeNode
            tnTimeSheetMasterReportTask = tnMaster.Nodes.Add("Task")
            tnTimeSheetMasterReportTask.Text = "Task"
            tnTimeSheetMasterReportTask.Tag = TreeNodeType.Report_Master_Task

            Dim tnTimeSheetMasterReportSubTask As New TreeNode
            tnTimeSheetMasterReportSubTask = tnMaster.Nodes.Add("Subtask")
            tnTimeSheetMasterReportSubTask.Text = "Subtask"
            tnTimeSheetMasterReportSubTask.Tag = TreeNodeType.Report_Master_Subtask_TextName

            Dim tnTimeSheetMasterReportProject As New TreeNode
            tnTimeSheetMasterReportProject = tnMaster.Nodes.Add("Project")
            tnTimeSheetMasterReportProject.Text = "Project"
            tnTimeSheetMasterReportProject.Tag = TreeNodeType.Report_Master_Project

            Dim tnTimeSheetMasterReportWork As New TreeNode
            tnTimeSheetMasterReportWork = tnMaster.Nodes.Add("Work")
            tnTimeSheetMasterReportWork.Text = "Work"
            tnTimeSheetMasterReportWork.Tag = TreeNodeType.Report_Master_Work

            Dim tnTimeSheetMasterReportHoliday As New TreeNode
            tnTimeSheetMasterReportHoliday = tnMaster.Nodes.Add("Holiday")
            tnTimeSheetMasterReportHoliday.Text = "Holiday"
            tnTimeSheetMasterReportHoliday.Tag = TreeNodeType.Report_Master_Holiday

            Dim tnTimeSheetMasterReportLeave As New TreeNode
            tnTimeSheetMasterReportLeave = tnMaster.Nodes.Add("Leave")
            tnTimeSheetMasterReportLeave.Text = "Leave"
            tnTimeSheetMasterReportLeave.Tag = TreeNodeType.Report_Master_Leave

            Dim tnTimeSheetMasterReportLevel As New TreeNode
            tnTimeSheetMasterReportLevel = tnMaster.Nodes.Add("Parameter")
            tnTimeSheetMasterReportLevel.Text = "Parameter"
            tnTimeSheetMasterReportLevel.Tag = TreeNodeType.Report_Master_Parameter


            'Project Node
            Dim tnProject As New TreeNode
            ' The three Project reports use different filters: Estimated Vs Actual none, Project
            ' Summary project, task and employee without dates, and Project Details every filter.
            tnProject = tnRootTreeNode.Nodes.Add("Project")
            tnProject.Text = "Project"
            tnProject.Tag = TreeNodeType.Report_Project
            tnProject.NodeFont = New System.Drawing.Font("Verdana", 10, FontStyle.Bold)

            Dim tnProjectsummary As New TreeNode
            tnProjectsummary = tnProject.Nodes.Add("Projectsummary")
            tnProjectsummary.Text = "Estimated Vs Actual"
            tnProjectsummary.Tag = TreeNodeType.Report_Project_projectsummary

            Dim tnProjectEmpSummary As New TreeNode
            tnProjectEmpSummary = tnProject.Nodes.Add("Projectempsummary")
            tnProjectEmpSummary.Text = "Project Summary"
            tnProjectEmpSummary.Tag = TreeNodeType.Report_Project_ProjectEmpSummary

            Dim tnProjectDetail As New TreeNode
            tnProjectDetail = tnProject.Nodes.Add("ProjectDetails")
            tnProjectDetail.Text = "Project Details"
            tnProjectDetail.Tag = TreeNodeType.Report_Project_ProjectDetails


            'Designation Node
            Dim tnDesignation As New TreeNode
            ' Under Designation, Summary filters by project only, while Details uses every filter.
            tnDesignation = tnRootTreeNode.Nodes.Add("Designation")
            tnDesignation.Text = "Designation"
            tnDesignation.Tag = TreeNodeType.Report_Designation
            tnDesignation.NodeFont = New System.Drawing.Font("Verdana", 10, FontStyle.Bold)

            Dim tnDesignationSummary As New TreeNode
            tnDesignationSummary = tnDesignation.Nodes.Add("DesignationSummary")
            tnDesignationSummary.Text = "Summary"
            tnDesignationSummary.Tag = TreeNodeType.Report_Designation_Summary

            Dim tnDesignationDetail As New TreeNode
            tnDesignationDetail = tnDesignation.Nodes.Add("DesignationTask")
            tnDesignationDetail.Text = "Details"
            tnDesignationDetail.Tag = TreeNodeType.Report_Designation_DesignationTask

            ' The Others heading is added last among the categories; its single Last Timesheet
            ' leaf loads with no filters.
            Dim tnOthers As New TreeNode
            tnOthers = tnRootTreeNode.Nodes.Add("Others")
            tnOthers.Text = "Others"
            tnOthers.Tag = TreeNodeType.Report_Others
            tnOthers.NodeFont = New System.Drawing.Font("Verdana", 10, FontStyle.Bold)

            'Others
            Dim tnOtherLastTimesheet As New TreeNode
            tnOtherLastTimesheet = tnOthers.Nodes.Add("LastTimesheet")
            tnOtherLastTimesheet.Text = "Last Timesheet"
            tnOtherLastTimesheet.Tag = TreeNodeType.Report_Others_LastTimesheet

        Catch ex As Exception
            ' An error partway through stops any more nodes from being added, but nodes that were
            ' already added stay in the tree.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

#End Region

End Class
