Partial Public Class frmRMReport
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region " Report Tree "

    ''' <summary>
    ''' Adds a node: a bold group when Group is True, else a report whose Tag is its id in wp_Query.
    ''' </summary>
    Private Function wf_AddNode(ByVal Nodes As TreeNodeCollection, ByVal Text As String, ByVal Tag As Integer, Optional ByVal Group As Boolean = False) As TreeNode
        Dim ltn_Node As TreeNode = Nodes.Add(Text)
        ' The Integer tag is stored boxed. wp_SetFilterQuery and wp_SetFilterTitle read it back
        ' with CLng and pick the report from that number.
        ltn_Node.Tag = Tag
        ' Only group nodes get their own bold font. Report nodes keep the tree's font, so the two
        ' kinds can be told apart.
        If Group Then ltn_Node.NodeFont = New Font("Verdana", 10, FontStyle.Bold)
        Return ltn_Node
    End Function

    ''' <summary>
    ''' Every report of wp_Query under its group; group tags are 0 and 1000 to 6000, which
    ''' tvRMReports_AfterSelect does not show.
    ''' </summary>
    Private Sub wp_FillRMTree()
        Dim ltn_Main, ltn_Group As TreeNode
        Try
            ltn_Main = wf_FillRMTree_Timesheet()
            ' Nodes(0) is the Timesheet group only because wf_FillRMTree_Timesheet adds it as the
            ' root's first child. Adding another group before it would move these two reports
            ' under that group.
            wf_AddNode(ltn_Main.Nodes(0).Nodes, "Forgot Timesheet", 7)
            wf_AddNode(ltn_Main.Nodes(0).Nodes, "Last Submitted Timesheet", 8)
            ltn_Group = wf_AddNode(ltn_Main.Nodes, "Leave", 2000, True)
            wf_AddNode(ltn_Group.Nodes, "Details", 21)
            wf_AddNode(ltn_Group.Nodes, "Summary", 22)
            ltn_Group = wf_AddNode(ltn_Main.Nodes, "Holiday", 3000, True)
            wf_AddNode(ltn_Group.Nodes, "List", 31)
            ltn_Group = wf_AddNode(ltn_Main.Nodes, "Master", 4000, True)
            wf_AddNode(ltn_Group.Nodes, "Employee", 41)
            ltn_Group = wf_AddNode(ltn_Main.Nodes, "Expense", 5000, True)
            wf_AddNode(ltn_Group.Nodes, "Summary", 51)
            wf_AddNode(ltn_Group.Nodes, "Details", 52)
            ' The Project group is added after Expense, so it is always the last group under the
            ' root.
            wp_FillRMTree_Project(ltn_Main)
        Catch ex As Exception
            ' Nodes added before an error stay in the tree, so a failure midway leaves a partial
            ' tree.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Editions 4 and 5 keep the timesheet, leave details and project reports, as the project
    ''' manager's reports of these editions keep no expense or holiday reports; wp_HideGridColumn
    ''' hides the columns these editions do without.
    ''' </summary>
    Private Sub wp_FillRMTree_Pro()
        Dim ltn_Main As TreeNode
        Try
            ltn_Main = wf_FillRMTree_Timesheet()
            ' The inner call creates the Leave group and returns it. The outer call hangs Details
            ' (21) under it, with no Summary (22) as in the full tree.
            wf_AddNode(wf_AddNode(ltn_Main.Nodes, "Leave", 2000, True).Nodes, "Details", 21)
            wp_FillRMTree_Project(ltn_Main)
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_FillRMTree_Prem()
        ' The Prem edition gets exactly the same tree as editions 4 and 5.
        wp_FillRMTree_Pro()
    End Sub

    ' The root and its Timesheet group, which every edition has; returns the root.
    Private Function wf_FillRMTree_Timesheet() As TreeNode
        Dim ltn_Main As TreeNode = wf_AddNode(tvRMReports.Nodes, "Reporting Manager", 0, True)
        Dim ltn_Group As TreeNode = wf_AddNode(ltn_Main.Nodes, "Timesheet", 1000, True)
        wf_AddNode(ltn_Group.Nodes, "Time In-Out", 1001)
        wf_AddNode(ltn_Group.Nodes, "Timesheet Summary", 9)
        wf_AddNode(ltn_Group.Nodes, "Timesheet Details", 4)
        wf_AddNode(ltn_Group.Nodes, "Project Summary", 5)
        wf_AddNode(ltn_Group.Nodes, "Task Summary", 6)
        ' Employee Costing has tag 7000, in the same thousands range as the group tags. It is
        ' still a report, and wp_SetFilterQuery and wp_SetFilterTitle both list it.
        wf_AddNode(ltn_Group.Nodes, "Employee Costing", 7000)
        Return ltn_Main
    End Function

    Private Sub wp_FillRMTree_Project(ByVal Main As TreeNode)
        ' The Project group's tag 6000 is not a report tag. Its two reports use 53 and 54.
        Dim ltn_Group As TreeNode = wf_AddNode(Main.Nodes, "Project", 6000, True)
        wf_AddNode(ltn_Group.Nodes, "Project Summary", 53)
        wf_AddNode(ltn_Group.Nodes, "Project Details", 54)
    End Sub

#End Region

#Region " Filter "

    Private Sub wp_SetFilterQuery()
        Try
            ' Both strings are cleared first. A group node such as 0 or 1000 matches no case and
            ' leaves them empty.
            ws_Query = ""
            ws_Selection = ""
            Select Case CLng(tvRMReports.SelectedNode.Tag)
                ' Each report tag added by the fill methods appears here. A new report node needs
                ' its tag added to this list, or it gets no query.
                Case 1001, 4, 5, 6, 7, 8, 9, 7000, 21, 22, 31, 41, 51, 52, 53, 54
                    wp_Query()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Describes the date range of the reports that take one (as tvRMReports_AfterSelect enables
    ''' the pickers); " + " tells that an employee filter applies too, which lblFilteredBy_Click
    ''' names.
    ''' </summary>
    Private Sub wp_SetFilterTitle()
        Dim ls_What As String
        Try
            ' Only these tags describe a date period. Any other report, for example tag 22, clears
            ' the label.
            Select Case CLng(tvRMReports.SelectedNode.Tag)
                Case 1001, 4, 5, 6, 9, 21, 7000, 54
                    ls_What = "TimeSheet"
                Case 51, 52
                    ls_What = "Expense"
                Case Else
                    ls_What = ""
            End Select
            ' This branch covers reports with no date filter, and the next three cover one or both
            ' pickers checked. With neither picker checked on tag 51, the text is "All Expenses".
            If ls_What = "" Then
                lblFilteredBy.Text = ""
            ElseIf dtpfromdate.Checked And dtptodate.Checked Then
                lblFilteredBy.Text = ls_What & " date for the period " & FormatDateTime(dtpfromdate.Value, DateFormat.ShortDate) & " To " & FormatDateTime(dtptodate.Value, DateFormat.ShortDate)
            ElseIf dtpfromdate.Checked Then
                lblFilteredBy.Text = ls_What & " date from " & FormatDateTime(dtpfromdate.Value, DateFormat.ShortDate)
            ElseIf dtptodate.Checked Then
                lblFilteredBy.Text = ls_What & " date till " & FormatDateTime(dtptodate.Value, DateFormat.ShortDate)
            Else
                lblFilteredBy.Text = "All " & ls_What & "s"
            End If
            ' VB's And does not short-circuit, so SelectedValue is compared even when the combo is
            ' disabled. A nonzero value appends " + ".
            If cboEmployee.Enabled And cboEmployee.SelectedValue <> 0 Then lblFilteredBy.Text &= " + "
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region " Buttons and Date Filters "

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Try
            ' Refresh repaints the loading label at once, so it shows before wp_ShowReport keeps
            ' the form busy.
            lblRptLoadmsg.Refresh()
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnDates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDates.Click
        Try
            ' The menu opens two pixels right of and below the button's top-left corner.
            cmsQuickDateQ.Show(btnDates, New Point(2, 2))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The quick dates: each sets both pickers to its period and sets the filter again.
    ''' </summary>
    Private Sub tsmiQuickDates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmithisweek.Click, tsmiLastWeek.Click, tsmiThisMonth.Click, tsmiLastMonth.Click, tsmiThisYear.Click, tsmiLastYear.Click
        Dim ld_FromDate, ld_ToDate As Date
        Try
            If sender Is tsmithisweek Then
                wp_GetCurrentWeekDate(ld_FromDate, ld_ToDate)
            ElseIf sender Is tsmiLastWeek Then
                wp_GetLastWeekDate(ld_FromDate, ld_ToDate)
            ElseIf sender Is tsmiThisMonth Then
                wp_GetThisMonthDate(ld_FromDate, ld_ToDate)
            ElseIf sender Is tsmiLastMonth Then
                wp_GetLastMonthDate(ld_FromDate, ld_ToDate)
            ElseIf sender Is tsmiThisYear Then
                wp_GetThisYearDate(ld_FromDate, ld_ToDate)
            Else
                wp_GetLastYearDate(ld_FromDate, ld_ToDate)
            End If
            dtpfromdate.Value = ld_FromDate
            dtptodate.Value = ld_ToDate
            ' The query is rebuilt after both pickers change, so the next Show uses the new
            ' period.
            wp_SetFilterQuery()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub tsmiAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAll.Click
        Try
            ' With both pickers unchecked the report has no date bounds, and wp_SetFilterTitle
            ' shows the "All ..." text for it.
            dtpfromdate.Checked = False
            dtptodate.Checked = False
            wp_SetFilterQuery()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens the file with the program the system gives its extension.
    ''' </summary>
    Private Sub wp_OpenExcelDocument(ByVal FileName As String)
        gp_ProcessInfo(FileName)
    End Sub

#End Region

End Class
