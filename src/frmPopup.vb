' Shows one grid of pending items of four kinds (expense, timesheet, leave and forgot-timesheet
' requests) for the employee whose id is in ObjectForm.gl_EmpID. On load, wp_Fill queries the
' database and binds the result to grdReportsMy. wp_SetGridInterface then styles that grid, and
' wp_SetIcon sets the toolbar title. Two menu items toggle row filtering and group-by layout on
' the same grid, and each keeps its own CheckState as the record of the current mode. Every
' handler shows exceptions in a message box instead of passing them to the caller.
Imports Infragistics.Win.UltraWinGrid

Public Class frmPopup
    Implements IMaster
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
    End Function
    Private Sub wp_Add() Implements IMaster.wp_Add

    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear

    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete

    End Sub

    Private Sub wp_Edit() Implements IMaster.wp_Edit

    End Sub

    ''' <summary>
    ''' Builds one UNION ALL of nine SELECTs, each returning the same six columns, so the grid's
    ''' column names come from the first SELECT. The first four take the current employee's own
    ''' requests with status id 5. The next four take requests from employees whose reporting
    ''' manager is the current employee, with status id 4. The last takes the employee's own
    ''' forgot-timesheet requests with status id 6 and a null ftrModifiedDate. UNION ALL keeps
    ''' duplicate rows.
    ''' </summary>
    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Try
            ' Each SELECT joins Employee twice: once for the requester, and once as E to look up
            ' the requester's manager name through empReportingMngr_empID. Because these are LEFT
            ' JOINs, a request still appears with a null name or status when the matching row is
            ' absent. Forgot-timesheet rows use ftrTimesheetDate for both From Date and To Date.
            ' The id and status numbers are concatenated as text. For example, with gl_EmpID = 12,
            ' the first filter reads "SubmitExpense.empID = 12 AND seStatus_syscID = 5".
            Dim C_Sql As String = "SELECT Employee.empName AS [Employee],e.empName AS [Reporting Manager],'Expense' AS [Approval For], seFromDate AS [From Date],seToDate AS [To Date],sysChild.syscName AS [Status] " & _
                " FROM ((SubmitExpense " & _
                " LEFT JOIN sysChild ON SubmitExpense.seStatus_syscID = sysChild.syscID) " & _
                " LEFT JOIN Employee ON SubmitExpense.empID = Employee.empID) " & _
                " LEFT JOIN Employee AS E ON  e.empID = Employee.empReportingMngr_empID " & _
                " WHERE SubmitExpense.empID = " & ObjectForm.gl_EmpID & " AND seStatus_syscID = " & 5 & _
                " UNION ALL  " & _
                " SELECT Employee.empName AS [Employee],e.empName AS [Reporting Manager],'Timesheet' AS [Approval For], " & _
                " stmFromDate AS [From Date],stmToDate AS [To Date],sysChild.syscName  AS [Status] " & _
                " FROM ((SubmitTimesheet  " & _
                " LEFT JOIN sysChild ON SubmitTimesheet.stmStatus_syscID = SysChild.syscID) " & _
                " LEFT JOIN Employee ON SubmitTimesheet.empID = Employee.empID) " & _
                " LEFT JOIN Employee AS E ON  e.empID = Employee.empReportingMngr_empID " & _
                " WHERE SubmitTimesheet.empID = " & ObjectForm.gl_EmpID & " AND stmStatus_syscID = " & 5 & _
                " UNION ALL  " & _
                " SELECT Employee.empName AS [Employee],e.empName AS [Reporting Manager],'Leave' AS [Approval For], " & _
                " rlFromDate AS [From Date],rlToDate AS [To Date],sysChild.syscName AS [Status] " & _
                " FROM ((RequestLeave  " & _
                " LEFT JOIN sysChild ON RequestLeave.rlStatus_syscID = SysChild.syscID) " & _
                " LEFT JOIN Employee ON RequestLeave.empID = Employee.empID) " & _
                " LEFT JOIN Employee AS E ON  e.empID = Employee.empReportingMngr_empID " & _
                " WHERE RequestLeave.empID = " & ObjectForm.gl_EmpID & " AND rlStatus_syscID = " & 5 & _
                " UNION ALL " & _
                " SELECT Employee.empName AS [Employee],e.empName AS [Reporting Manager],'Forgot Timesheet' AS [Approval For],ftrTimesheetDate AS [From Date], ftrTimesheetDate AS [To Date],sysChild.syscName AS [Status] " & _
                " FROM ((ForgotTimesheetRequest " & _
                " LEFT JOIN SysChild ON ForgotTimesheetRequest.ftrStatus_syscID=sysChild.syscID) " & _
                " LEFT JOIN Employee ON ForgotTimesheetRequest.empID = Employee.empID)" & _
                " LEFT JOIN Employee AS E ON e.empID = Employee.empReportingMngr_empID " & _
                " WHERE ForgotTimesheetRequest.empID = " & ObjectForm.gl_EmpID & " AND ftrStatus_syscID = " & 5 & _
                " UNION ALL " & _
                " SELECT Employee.empName AS [Employee], e.empName AS [Reporting Manager], 'Expense' AS [Approval For], seFromDate AS [From Date],seToDate AS [To Date], sysChild.syscName AS [Status] " & _
                " FROM ((SubmitExpense " & _
                " LEFT JOIN sysChild ON SubmitExpense.seStatus_syscID = sysChild.syscID) " & _
                " LEFT JOIN Employee ON submitExpense.empID = Employee.empID) " & _
                " LEFT JOIN Employee AS E ON  e.empID = Employee.empReportingMngr_empID " & _
                " WHERE(Employee.empReportingMngr_empID = " & ObjectForm.gl_EmpID & " AND seStatus_syscID = " & 4 & ")" & _
                " UNION ALL  " & _
                " SELECT Employee.empName AS [Employee], e.empName AS [Reporting Manager], 'Timesheet' AS [Approval For], stmFromDate AS [From Date],stmToDate AS [To Date], sysChild.syscName  AS [Status] " & _
                " FROM ((SubmitTimesheet " & _
                " LEFT JOIN sysChild ON SubmitTimesheet.stmStatus_syscID = SysChild.syscID) " & _
                " LEFT JOIN Employee ON SubmitTimesheet.empID = Employee.empID) " & _
                " LEFT JOIN Employee AS E ON  e.empID = Employee.empReportingMngr_empID " & _
                " WHERE(Employee.empReportingMngr_empID = " & ObjectForm.gl_EmpID & " AND stmStatus_syscID = " & 4 & ")" & _
                " UNION ALL  " & _
                " SELECT Employee.empName AS [Employee], e.empName AS [Reporting Manager], 'Leave' AS [Approval For], rlFromDate AS [From Date],rlToDate AS [To Date],sysChild.syscName  AS [Status] " & _
                " FROM ((RequestLeave " & _
                " LEFT JOIN sysChild ON RequestLeave.rlStatus_syscID = SysChild.syscID) " & _
                " LEFT JOIN Employee ON RequestLeave.empID = Employee.empID) " & _
                " LEFT JOIN Employee AS E ON  e.empID = Employee.empReportingMngr_empID " & _
                " WHERE Employee.empReportingMngr_empID = " & ObjectForm.gl_EmpID & " AND rlStatus_syscID = " & 4 & _
                " UNION ALL " & _
                " SELECT Employee.empName AS [Employee], e.empName AS [Reporting Manager],'Forgot Timesheet' AS [Approval For],ftrTimesheetDate AS [From Date], ftrTimesheetDate AS [To Date],sysChild.syscName AS [Status] " & _
                " FROM (( ForgotTimesheetRequest " & _
                " LEFT JOIN syschild ON ForgotTimesheetrequest.ftrStatus_syscID = syschild.syscID) " & _
                " LEFT JOIN Employee ON ForgotTimesheetRequest.empID = Employee.empID)" & _
                " LEFT JOIN Employee AS E ON e.empID = Employee.empReportingMngr_empID " & _
                " WHERE Employee.empReportingMngr_empID = " & ObjectForm.gl_EmpID & " AND ftrStatus_syscID = " & 4 & _
                " UNION ALL " & _
                " SELECT Employee.empName AS [Employee], e.empName AS [Reporting Manager],'Forgot Timesheet' AS [Approval For],ftrTimesheetDate AS [From Date], ftrTimesheetDate AS [To Date],sysChild.syscName AS [Status]" & _
                " FROM ((ForgotTimesheetRequest" & _
                " LEFT JOIN sysChild ON ForgotTimesheetRequest.ftrStatus_syscID = Syschild.syscID)" & _
                " LEFT JOIN Employee ON ForgotTimesheetRequest.empID = Employee.empID)" & _
                " LEFT JOIN Employee AS E on e.empID = Employee.empReportingMngr_empID" & _
                " WHERE ForgotTimesheetRequest.empID = " & ObjectForm.gl_EmpID & " AND ftrStatus_syscID = " & 6 & " AND ftrModifiedDate IS NULL"


            ' The grid builds its rows from whatever FillStatement returns. A failure while the
            ' query runs lands in the Catch below, which shows only the message and leaves the
            ' grid's previous DataSource in place.
            Me.grdReportsMy.DataSource = clsDataStore.Access.FillStatement(C_Sql)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve

    End Sub

    ''' <summary>
    ''' wp_Fill, wp_SetGridInterface and wp_SetIcon each catch their own exceptions. A failure in
    ''' one of them shows its own message, and loading goes on with the next call. So this outer
    ''' Catch only sees errors raised directly here, such as from the icon assignment.
    ''' </summary>
    Private Sub frmPopup_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Call wp_Fill()
            Call wp_SetGridInterface()
            Call wp_SetIcon()
            ' The window icon is set here from the resource; wp_SetIcon only changes the title
            ' text.
            Me.Icon = My.Resources.GalbetiaLogo
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_SetIcon()
        Try
            ' Chr(13) & Chr(10) is a carriage return plus line feed, so the title shows on two
            ' lines.
            Me.tsptitle.Text = "My" & Chr(13) & Chr(10) & "Pending Task"
        Catch ex As Exception
            ' Unlike the other handlers, this message box takes its caption from sg_ReleaseDate
            ' instead of fixed text.
            MsgBox(ex.Message, MsgBoxStyle.Critical, sg_ReleaseDate)
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Counts the Employee rows whose reporting manager is the current employee. When there is at
    ''' least one, it shows lblRM, grdReportRM and ugbRM. When the count is zero, those controls
    ''' keep whatever visibility they already had.
    ''' </summary>
    Private Sub wp_SetControl()
        Try
            Dim l_SQL As String
            Dim l_count As Long
            l_SQL = "SELECT COUNT(empReportingMngr_empID) " & _
                    "FROM Employee " & _
                    "WHERE empReportingMngr_empID = " & ObjectForm.gl_EmpID
            ' A DBNull result is mapped to 0. IIf evaluates all of its arguments, so
            ' GetSingleValue runs once for the test and again for the value.
            l_count = IIf(IsDBNull(clsDataStore.Access.GetSingleValue(l_SQL)), 0, clsDataStore.Access.GetSingleValue(l_SQL))
            ' Any positive count, even 1, is enough to show the three controls.
            If l_count > 0 Then
                Me.lblRM.Visible = True
                Me.grdReportRM.Visible = True
                Me.ugbRM.Visible = True
            Else
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The menu item's CheckState is flipped by hand and then drives the grid. Checked means
    ''' filtering is on: clicking a checked item turns AllowRowFiltering off, and clicking an
    ''' unchecked one turns it on. An Indeterminate state matches neither branch, so nothing
    ''' changes.
    ''' </summary>
    Private Sub tsmifilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmifilter.Click
        Try
            If Me.tsmifilter.CheckState = CheckState.Checked Then
                Me.tsmifilter.CheckState = CheckState.Unchecked
                Me.grdReportsMy.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.False
            ElseIf Me.tsmifilter.CheckState = CheckState.Unchecked Then
                Me.tsmifilter.CheckState = CheckState.Checked
                Me.grdReportsMy.DisplayLayout.Override.AllowRowFiltering = Infragistics.Win.DefaultableBoolean.True
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' Works the same way as the filter toggle. Checking the item switches the grid to the
    ''' OutlookGroupBy view style, which shows the group-by box, and unchecking it returns the grid
    ''' to Horizontal. Indeterminate leaves the layout as it is.
    ''' </summary>
    Private Sub tsmigroup_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmigroup.Click
        Try
            If Me.tsmigroup.CheckState = CheckState.Checked Then
                Me.tsmigroup.CheckState = CheckState.Unchecked
                Me.grdReportsMy.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.Horizontal
            ElseIf Me.tsmigroup.CheckState = CheckState.Unchecked Then
                Me.tsmigroup.CheckState = CheckState.Checked
                Me.grdReportsMy.DisplayLayout.ViewStyleBand = Infragistics.Win.UltraWinGrid.ViewStyleBand.OutlookGroupBy
            End If
        Catch ex As Exception

        End Try
    End Sub

    ''' <summary>
    ''' InitializeComponent must run before the Renderer assignment, because the designer code is
    ''' what creates tsRjSub. Assigning ClsToolbarRenderer afterwards replaces the toolbar's default
    ''' drawing.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        tsRjSub.Renderer = New ClsToolbarRenderer
    End Sub

    ''' <summary>
    ''' The wait cursor is set before the Try and reset after End Try. Because the Catch does not
    ''' rethrow, the cursor goes back to Arrow even when a styling call fails. Only grdReportsMy is
    ''' styled here.
    ''' </summary>
    Private Sub wp_SetGridInterface()
        'This function is used to set the interface of grid
        Me.Cursor = Cursors.WaitCursor
        Try
            'Set the color of the head of the Grid
            ' "INTERFACE OF A GRID"
            Me.grdReportsMy.DisplayLayout.Appearance.BorderColor = Color.Gainsboro
            ' With the gradient style set to None, only the single back color is painted and no
            ' gradient is drawn.
            Me.grdReportsMy.DisplayLayout.Appearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            ' Sets the colors of the group-by box area, which only shows while the group-by toggle
            ' has switched the grid to the OutlookGroupBy style.
            Me.grdReportsMy.DisplayLayout.GroupByBox.Appearance.BackColor = Color.White
            Me.grdReportsMy.DisplayLayout.GroupByBox.Appearance.BorderColor = Color.FromArgb(224, 224, 224)
            Me.grdReportsMy.DisplayLayout.GroupByBox.BandLabelAppearance.BackColor = Color.Silver

            ' "INTERFACE OF GROUP BY"
            Me.grdReportsMy.DisplayLayout.GroupByBox.PromptAppearance.BackColor = Color.White
            ' BackColor2 is the gradient's second color. Clearing it and setting GradientStyle to
            ' None together give the prompt a flat white background.
            Me.grdReportsMy.DisplayLayout.GroupByBox.PromptAppearance.BackColor2 = Color.Empty
            Me.grdReportsMy.DisplayLayout.GroupByBox.PromptAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            Me.grdReportsMy.DisplayLayout.GroupByBox.PromptAppearance.ForeColor = Color.FromArgb(77, 77, 77)


            ' "INTERFACE OF MASTER DATA ENTRY GRID"
            Me.grdReportsMy.DisplayLayout.Override.SelectedRowAppearance.BackColor = Color.FromArgb(90, 90, 90)
            ' The selected cell and the active row share the same pale color, while a selected row
            ' uses the much darker one above.
            Me.grdReportsMy.DisplayLayout.Override.SelectedCellAppearance.BackColor = Color.FromArgb(240, 244, 244)

            Me.grdReportsMy.DisplayLayout.Override.ActiveRowAppearance.BackColor = Color.FromArgb(240, 244, 244)
            Me.grdReportsMy.DisplayLayout.Override.ActiveRowAppearance.ForeColor = Color.Black
            ' Solid borders on cells, rows and headers let the light border colors set nearby show
            ' as visible grid lines.
            Me.grdReportsMy.DisplayLayout.Override.BorderStyleCell = Infragistics.Win.UIElementBorderStyle.Solid
            Me.grdReportsMy.DisplayLayout.Override.BorderStyleRow = Infragistics.Win.UIElementBorderStyle.Solid
            Me.grdReportsMy.DisplayLayout.Override.BorderStyleHeader = Infragistics.Win.UIElementBorderStyle.Solid
            Me.grdReportsMy.DisplayLayout.Override.CellAppearance.BorderColor = Color.FromArgb(224, 224, 224)

            ' Applies to the group header rows that appear once columns are dragged into the
            ' group-by box. The colors match the active row, and the gradient settings keep the
            ' fill flat.
            Me.grdReportsMy.DisplayLayout.Override.GroupByRowAppearance.BackColor = Color.FromArgb(240, 244, 244)
            Me.grdReportsMy.DisplayLayout.Override.GroupByRowAppearance.BackColor2 = Color.Empty
            Me.grdReportsMy.DisplayLayout.Override.GroupByRowAppearance.BackGradientAlignment = Infragistics.Win.GradientAlignment.Default
            Me.grdReportsMy.DisplayLayout.Override.GroupByRowAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            Me.grdReportsMy.DisplayLayout.Override.GroupByRowAppearance.BorderColor = Color.Silver
            Me.grdReportsMy.DisplayLayout.Override.GroupByRowAppearance.ForeColor = Color.FromArgb(77, 77, 77)

            ' Setting BackColor and BackColor2 both to white, with gradient style None, keeps
            ' header backgrounds plain white. The WindowsVista header style set below still
            ' decides how headers are drawn overall.
            Me.grdReportsMy.DisplayLayout.Override.HeaderAppearance.BackColor = Color.White
            Me.grdReportsMy.DisplayLayout.Override.HeaderAppearance.BackColor2 = Color.White
            Me.grdReportsMy.DisplayLayout.Override.HeaderAppearance.BorderColor = Color.Silver
            Me.grdReportsMy.DisplayLayout.Override.HeaderAppearance.BackGradientStyle = Infragistics.Win.GradientStyle.None
            ' Header text is 10 point bold, one point larger than the 9 point row text set below.
            Me.grdReportsMy.DisplayLayout.Override.HeaderAppearance.FontData.SizeInPoints = 10
            Me.grdReportsMy.DisplayLayout.Override.HeaderAppearance.FontData.Bold = Infragistics.Win.DefaultableBoolean.True
            Me.grdReportsMy.DisplayLayout.Override.HeaderAppearance.ForeColor = Color.FromArgb(77, 77, 77)
            Me.grdReportsMy.DisplayLayout.Override.HeaderStyle = Infragistics.Win.HeaderStyle.WindowsVista

            Me.grdReportsMy.DisplayLayout.Override.RowAppearance.BorderColor = Color.FromArgb(224, 224, 224)
            Me.grdReportsMy.DisplayLayout.Override.RowAppearance.FontData.SizeInPoints = 9
            Me.grdReportsMy.DisplayLayout.Override.RowAppearance.ForeColor = Color.FromArgb(77, 77, 77)
            ' Sets 150 as the default width for every column in the bound result that has no width
            ' of its own, such as Employee, Reporting Manager and Status.
            Me.grdReportsMy.DisplayLayout.Override.DefaultColWidth = 150
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub tsRjSub_ItemClicked(ByVal sender As Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles tsRjSub.ItemClicked

    End Sub
End Class
