Partial Public Class frmOrganizationMIS
    Inherits System.Windows.Forms.Form
    Implements IMaster

#Region " IMaster "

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

    Private Sub wp_Fill() Implements IMaster.wp_Fill
    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
    End Sub

#End Region

#Region " Form Events "

    Private Sub frmOrganizationMIS_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Clears the reference ObjectForm holds to this form once the form has closed.
            ObjectForm.objfrmOrgMIS = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub frmOrganizationMIS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ld_FromDate, ld_ToDate As Date
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            Me.WindowState = FormWindowState.Maximized
            wp_CheckRightsOnLoad()
            ' The tree must be filled before the ExpandAll below, which reads Nodes(0). If the
            ' fill fails before the root is added, that call throws and this Catch reports it.
            wp_FillTreeView()
            ' The True goes to @p0, so only active employees are listed. The first SELECT yields
            ' the "<<All>>" row with empID 0 only when Employee has at least one row, and the
            ' ORDER BY applies to the whole UNION.
            wp_FillCombo(cboEmployee, "empName", "empID", "SELECT TOP 1 '<<All>>' AS empName,0 AS empID FROM Employee UNION ALL SELECT empName,empID FROM Employee WHERE empIsActive = @p0 ORDER BY empName", True)

            ' The pickers start on this month and stay disabled until a report node is chosen.
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            ' Both dates come back by reference from wp_GetThisMonthDate.
            wp_GetThisMonthDate(ld_FromDate, ld_ToDate)
            dtpFromDate.Value = ld_FromDate
            dtpToDate.Value = ld_ToDate
            ' These controls stay off until tvOrgMIS_AfterSelect enables them for a report tag
            ' from 1 to 4.
            lblFromDate.Enabled = False
            dtpFromDate.Enabled = False
            lblToDate.Enabled = False
            dtpToDate.Enabled = False
            btnDates.Enabled = False
            btnShow.Enabled = False

            lblFilteredBy.Text = ""
            txtCount.Text = ""
            lblGrdName.Text = "MIS"
            lblCustomTitle.Text = ""
            tsptitle.Text = "Organization" & vbCrLf & "MIS"
            ' Expands every group so all report nodes are visible. Expanding does not select a
            ' node.
            tvOrgMIS.Nodes(0).ExpandAll()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#End Region

#Region " Tree and Filters "

    ''' <summary>
    ''' Stores Tag as an Integer, which callers later read with CLng. Group nodes get bold Verdana
    ''' 10. The new node is returned so children can be added under it.
    ''' </summary>
    Private Function wf_AddNode(ByVal Nodes As TreeNodeCollection, ByVal Text As String, ByVal Tag As Integer, Optional ByVal Group As Boolean = False) As TreeNode
        Dim ltn_Node As TreeNode = Nodes.Add(Text)
        ltn_Node.Tag = Tag
        If Group Then ltn_Node.NodeFont = New Font("Verdana", 10, FontStyle.Bold)
        Return ltn_Node
    End Function

    ''' <summary>
    ''' The charts of wp_Query (tags 1 to 4) under their groups (0, 1000, 2000, 3000).
    ''' </summary>
    Private Sub wp_FillTreeView()
        Dim ltn_Main, ltn_Group As TreeNode
        Try
            ' Tags follow a fixed scheme: 0 for the root, 1000, 2000 and 3000 for groups, and 1 to
            ' 4 for charts. Code elsewhere treats every tag outside 1 to 4 as a group.
            ltn_Main = wf_AddNode(tvOrgMIS.Nodes, "Organization MIS", 0, True)
            ltn_Group = wf_AddNode(ltn_Main.Nodes, "Timesheet", 1000, True)
            wf_AddNode(ltn_Group.Nodes, "Project Summary", 1)
            wf_AddNode(ltn_Group.Nodes, "Task Summary", 2)
            ltn_Group = wf_AddNode(ltn_Main.Nodes, "Expense", 2000, True)
            wf_AddNode(ltn_Group.Nodes, "Summary", 3)
            ltn_Group = wf_AddNode(ltn_Main.Nodes, "Project", 3000, True)
            wf_AddNode(ltn_Group.Nodes, "Summary", 4)
        Catch ex As Exception
            ' Nodes added before an error stay in the tree.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Lists the rows the query selects, "&lt;&lt;All&gt;&gt;" (value 0) first.
    ''' </summary>
    Private Sub wp_FillCombo(ByVal Combo As ComboBox, ByVal DisplayMember As String, ByVal ValueMember As String, ByVal SQL As String, ByVal ParamArray Values() As Object)
        Try
            ' The ParamArray values are bound in order as @p0, @p1 and so on.
            Combo.DataSource = clsDataStore.Access.FillStatement(SQL, Values)
            Combo.DisplayMember = DisplayMember
            Combo.ValueMember = ValueMember
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' A chart enables the dates and fills cboProject with what wp_Query filters it by: projects,
    ''' tasks or expense types. A group node shows nothing.
    ''' </summary>
    Private Sub tvOrgMIS_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvOrgMIS.AfterSelect
        Dim lb_Chart As Boolean = True
        Me.Cursor = Cursors.WaitCursor
        Try
            ' SelectedNode is the node just selected. Its Integer tag is widened with CLng so the
            ' cases can compare numbers.
            Select Case CLng(tvOrgMIS.SelectedNode.Tag)
                Case 1, 4
                    ' Tags 1 and 4 both filter by project, so they share the same project list.
                    wp_FillCombo(cboProject, "PMName", "PMID", "SELECT TOP 1 '<<All>>' AS PMName,0 AS PMID FROM Project UNION ALL SELECT PMName,PMID FROM Project WHERE PMIsActive = @p0 ORDER BY PMName", True)
                    lblProject.Text = "Project"
                Case 2
                    wp_FillCombo(cboProject, "tsName", "tsID", "SELECT TOP 1 '<<All>>' AS tsName,0 AS tsID FROM Task UNION ALL SELECT tsName,tsID FROM Task WHERE tsIsActive = @p0 ORDER BY tsName", True)
                    lblProject.Text = "Task"
                Case 3
                    ' Expense types are the usrChild rows whose usrpID equals
                    ' eUserParent.ExpenseType, passed as an Integer to @p0. True goes to @p1.
                    wp_FillCombo(cboProject, "usrcName", "usrcID", "SELECT TOP 1 '<<All>>' AS usrcName,0 AS usrcID FROM usrChild UNION ALL SELECT usrcName,usrcID FROM usrChild WHERE usrpID = @p0 AND usrcIsActive = @p1 ORDER BY usrcName", CInt(eUserParent.ExpenseType), True)
                    lblProject.Text = "Expense Type"
                Case Else
                    ' Group and root tags enable nothing and load no report.
                    lb_Chart = False
            End Select
            lblFromDate.Enabled = lb_Chart
            dtpFromDate.Enabled = lb_Chart
            lblToDate.Enabled = lb_Chart
            dtpToDate.Enabled = lb_Chart
            btnDates.Enabled = lb_Chart
            btnShow.Enabled = lb_Chart
            ' A report node refreshes at once. A group node leaves whatever chart was shown
            ' before.
            If lb_Chart Then wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_SetFilterQuery()
        Try
            Select Case CLng(tvOrgMIS.SelectedNode.Tag)
                ' Only the four report tags build a query. Any other tag does nothing.
                Case 1, 2, 3, 4
                    wp_Query()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region " Buttons and Quick Dates "

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Try
            ' Uses the picker and combo values as they currently stand.
            wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnDates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDates.Click
        Try
            ' The menu opens at (2, 2) in btnDates' own coordinates, near its top-left corner.
            cmsQuickDateQ.Show(btnDates, New Point(2, 2))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The quick dates set both pickers to their period; Show then draws the chart for it.
    ''' </summary>
    Private Sub tsmiQuickDates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiThisWeek.Click, tsmiLastWeek.Click, tsmiThisMonth.Click, tsmiLastMonth.Click, tsmiThisYear.Click, tsmiLastYear.Click
        Dim ld_FromDate, ld_ToDate As Date
        Try
            ' The sender is matched by reference. Any item not named here, which among the handled
            ' items is only tsmiLastYear, falls to the last-year case.
            If sender Is tsmiThisWeek Then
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
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            dtpFromDate.Value = ld_FromDate
            dtpToDate.Value = ld_ToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub tsmiAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAll.Click
        Try
            ' Only the Checked flags change, so the dates stay in the pickers for the next time
            ' they are checked.
            dtpFromDate.Checked = False
            dtpToDate.Checked = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub ucOrgMIS_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucOrgMIS.InvalidDataReceived
        Try
            ' The single MIS chart uses a bold 12-point "No Data." message, unlike the dashboard
            ' charts.
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

End Class
