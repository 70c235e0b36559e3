' Runs the Project Manager MIS screen, where a tree of report categories chooses which summary is
' shown, next to a date range and a combo whose contents change with the chosen report. On load
' the form builds the tree according to modLogin.lg_Edition, fills the employee combo, presets the
' range to the current month and keeps the date controls disabled until a report node is chosen.
' Report nodes carry Tags 1 to 4 and group nodes carry 0, 1000, 2000 or 3000. tvPMMIS_AfterSelect
' reads that Tag to enable the filters, load the matching combo and call wp_ShowReport, which
' btnShow also calls. The quick-date menu items only rewrite the two pickers and leave the refresh
' to btnShow. Handlers catch exceptions and report them in a message box instead of letting them
' escape.
Partial Public Class frmPMMIS
    Inherits System.Windows.Forms.Form
    Implements IMaster

    'EVENT : FORM CLOSED
    Private Sub frmPMMIS_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Clears the shared ObjectForm reference so it no longer points at this closed form.
            ObjectForm.objfrmPMMIS = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    'METHOD: wf_IsValid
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

    'EVENT : FORM LOAD
    Private Sub frmPMMIS_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim ddt_FromDate As DateTime
        Dim ddt_ToDate As DateTime

        ' The wait cursor is reset after End Try, so it is restored even when the Catch block
        ' handles an error.
        Me.Cursor = Cursors.WaitCursor
        Try
            'set icon
            Me.Icon = My.Resources.GalbetiaLogo
            'set window state
            Me.WindowState = FormWindowState.Maximized

            ' Rights are checked before the tree and combos are built.
            Call wp_CheckRightsOnLoad()

            'fills TreeView, MIS configuration
            Select Case modLogin.lg_Edition
                ' Edition 4 gets the Timesheet-only tree from wp_FillTreeView_prof, edition 5 gets
                ' wp_FillTreeView_prem, and any other value, 0 included, gets the full tree with
                ' its Timesheet, Expense and Project branches.
                Case 4
                    Call wp_FillTreeView_prof()
                Case 5
                    Call wp_FillTreeView_prem()
                Case Else
                    Call wp_FillTreeView()
            End Select

            'fills cboEmployee
            Call wp_FillCboEmployee()
            'expands treeview
            tvPMMIS.Nodes.Item(0).Expand()


            'selects first item in cboProject
            If cboProject.Items.Count > 0 Then
                ' Guarded because setting SelectedIndex to 0 on an empty combo throws. The combo
                ' is refilled later, on each node selection, by wp_FillCboProject, wp_FillCboTask
                ' or wp_FillCboExpType.
                cboProject.SelectedIndex = 0
            End If

            ' Both pickers are checked before the month range is written, so the preset starts as
            ' an active range and not as the unchecked "All" state that tsmiAll sets.
            dtpFromDate.Checked = True
            dtpToDate.Checked = True

            ' The locals start as DateTime's default and are read back after the call, so the
            ' range comes only from what the helper writes into them.
            Call modLogin.wp_GetThisMonthDate(ddt_FromDate, ddt_ToDate)
            dtpFromDate.Value = ddt_FromDate
            dtpToDate.Value = ddt_ToDate

            'disables Dates filter
            lblFromDate.Enabled = False
            ' These stay disabled while no report node is selected. tvPMMIS_AfterSelect turns them
            ' on for Tags 1 to 4 and off again for any other Tag.
            dtpFromDate.Enabled = False
            lblToDate.Enabled = False
            dtpToDate.Enabled = False
            btnDates.Enabled = False

            btnShow.Enabled = False

            lblFilteredBy.Text = ""
            txtCount.Text = ""
            ' Nodes(0) is the root added by whichever fill method ran. If that method failed
            ' before adding it, this call throws and the Catch below reports it.
            tvPMMIS.Nodes.Item(0).ExpandAll()

            lblGrdName.Text = "MIS"
            lblCustomTitle.Text = ""

            Call wp_SetIcon()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

#Region "Set Icon"
    ''' <summary>
    ''' set the icon
    ''' </summary>
    ''' <remarks>set the icon</remarks>
    Private Sub wp_SetIcon()
        Try
            ' The toolstrip title is split over two lines with vbCrLf.
            tsptitle.Text = "Project Manager" & vbCrLf & "MIS"
        Catch ex As Exception
            ' This handler uses modConnection.sg_ReleaseDate as the message box caption, unlike
            ' the fixed "TimeTracker" caption used elsewhere in the form.
            MsgBox(ex.Message, CType(MsgBoxStyle.OkOnly + MsgBoxStyle.Critical, MsgBoxStyle), modConnection.sg_ReleaseDate)
        End Try
    End Sub
#End Region

    'EVENT : BTN CLOSE CLICK
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        'closes form
        Try
            ' Closing raises FormClosed, which clears the shared form reference.
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    'EVENT : TREEVIEW AFTER SELECT
    Private Sub tvPMMIS_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvPMMIS.AfterSelect
        Dim tag As String

        Me.Cursor = Cursors.WaitCursor
        Try
            ' If no node is selected, SelectedNode is Nothing and this line throws into the Catch.
            ' The Tag was stored as an Integer and is read here as its string form, for example
            ' 1000 becomes "1000".
            tag = tvPMMIS.SelectedNode.Tag

            ' The string Tag is compared against numeric Case values. For example, selecting
            ' Expense\Summary gives "3", which matches Case 3, enables the dates, loads expense
            ' types and relabels the combo caption.
            Select Case tag
                Case 1 'Timesheet\Project Summary
                    lblFromDate.Enabled = True
                    dtpFromDate.Enabled = True
                    lblToDate.Enabled = True
                    dtpToDate.Enabled = True
                    btnDates.Enabled = True
                    btnShow.Enabled = True
                    ' Tags 1 and 4 both load the project list, so the Timesheet and Project
                    ' summaries share the same combo contents.
                    Call wp_FillCboProject()
                    lblProject.Text = "Project"
                Case 2 'Timesheet\Task Summary
                    lblFromDate.Enabled = True
                    dtpFromDate.Enabled = True
                    lblToDate.Enabled = True
                    dtpToDate.Enabled = True
                    btnDates.Enabled = True
                    btnShow.Enabled = True
                    Call wp_FillCboTask()
                    lblProject.Text = "Task"
                Case 3 'Expense\Summary
                    lblFromDate.Enabled = True
                    dtpFromDate.Enabled = True
                    lblToDate.Enabled = True
                    dtpToDate.Enabled = True
                    btnDates.Enabled = True
                    btnShow.Enabled = True
                    Call wp_FillCboExpType()
                    lblProject.Text = "Expense Type"
                Case 4 'Project\Summary
                    lblFromDate.Enabled = True
                    dtpFromDate.Enabled = True
                    lblToDate.Enabled = True
                    dtpToDate.Enabled = True
                    btnDates.Enabled = True
                    btnShow.Enabled = True
                    Call wp_FillCboProject()
                    lblProject.Text = "Project"
                Case Else
                    lblFromDate.Enabled = False
                    dtpFromDate.Enabled = False
                    lblToDate.Enabled = False
                    dtpToDate.Enabled = False
                    btnDates.Enabled = False
                    btnShow.Enabled = False
            End Select

            ' Group nodes (root 0 and branches 1000, 2000, 3000) only change the enabled state.
            ' Every other Tag, Tags 1 to 4 included, shows its report as soon as it is selected.
            Select Case tag
                Case 0, 1000, 2000, 3000
                Case Else
                    Call wp_ShowReport()
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    'EVENT : BTN SHOW CLICK
    Private Sub btnShow_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShow.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Re-runs the report for the current node, which is how new picker dates or a new
            ' combo choice take effect.
            Call wp_ShowReport()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    'EVENT : BTN ENLARGE CLICK
    Private Sub btnEnlarge_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Me.Cursor = Cursors.WaitCursor
        Try
            Dim tag As String
            ' Throws into the Catch when nothing is selected.
            tag = tvPMMIS.SelectedNode.Tag
            ' Only the root's Tag 0 is excluded here, so the group Tags 1000, 2000 and 3000 still
            ' open the dialog.
            If tag <> 0 Then
                ' Using disposes the dialog once ShowDialog returns. The dialog receives the same
                ' odt_Table that the form holds, together with the node Tag.
                Using frm As New frmMISEnlarge
                    frm.LoadType = "My"
                    frm.DataTable = odt_Table
                    frm.Tags = tag
                    frm.ShowDialog()
                End Using
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    'EVENT : UCPMIS INVALID DATA
    Private Sub ucPMMIS_InvalidDataReceived(ByVal sender As Object, ByVal e As Infragistics.UltraChart.Shared.Events.ChartDataInvalidEventArgs) Handles ucPMMIS.InvalidDataReceived
        Try
            ' Replaces the chart's invalid-data message with a centred grey "No Data." label.
            e.Text = "No Data."
            e.LabelStyle.FontColor = Color.DarkGray
            e.LabelStyle.HorizontalAlign = StringAlignment.Center
            e.LabelStyle.VerticalAlign = StringAlignment.Center
            e.LabelStyle.Font = New Font("Microsoft Sans Serif", 12, FontStyle.Bold)
            ' Turning off best fit keeps the label at the 12-point bold size set above.
            e.LabelStyle.FontSizeBestFit = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    'EVENT : BTN DATES CLICK
    Private Sub btnDates_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDates.Click
        Dim pnt_Cursor As Point
        Me.Cursor = Cursors.WaitCursor
        Try
            pnt_Cursor = New Point
            ' The quick-date menu opens at offset (2, 2) in btnDates' client coordinates, just
            ' inside the button's top-left corner.
            pnt_Cursor.X = 2
            pnt_Cursor.Y = 2
            cmsQuickDateQ.Show(Me.btnDates, pnt_Cursor)
            pnt_Cursor = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    'EVENT : THIS WEEK CLICK
    Private Sub tsmiThisWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiThisWeek.Click
        Dim ddt_FromDate As DateTime
        Dim ddt_ToDate As DateTime

        Me.Cursor = Cursors.WaitCursor
        Try
            ' This Week re-checks both pickers before setting them, so it also undoes the
            ' unchecked state left by All.
            dtpFromDate.Checked = True
            dtpToDate.Checked = True
            Call modLogin.wp_GetCurrentWeekDate(ddt_FromDate, ddt_ToDate)
            ' From is assigned before To, and nothing here checks that From is not later than To.
            dtpFromDate.Value = ddt_FromDate
            dtpToDate.Value = ddt_ToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    'EVENT : LAST WEEK CLICK
    Private Sub tsmiLastWeek_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLastWeek.Click
        Dim ddt_FromDate As DateTime
        Dim ddt_ToDate As DateTime

        Me.Cursor = Cursors.WaitCursor
        Try
            ' The picker values are written here without touching Checked, so an unchecked picker
            ' keeps its unchecked state while its value changes.
            Call modLogin.wp_GetLastWeekDate(ddt_FromDate, ddt_ToDate)
            dtpFromDate.Value = ddt_FromDate
            dtpToDate.Value = ddt_ToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    'EVENT : THIS MONTH CLICK
    Private Sub tsmiThisMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiThisMonth.Click
        Dim ddt_FromDate As DateTime
        Dim ddt_ToDate As DateTime

        Me.Cursor = Cursors.WaitCursor
        Try
            Call modLogin.wp_GetThisMonthDate(ddt_FromDate, ddt_ToDate)
            dtpFromDate.Value = ddt_FromDate
            dtpToDate.Value = ddt_ToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    'EVENT : LAST MONTH CLICK
    Private Sub tsmiLastMonth_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLastMonth.Click
        Dim ddt_FromDate As DateTime
        Dim ddt_ToDate As DateTime

        Me.Cursor = Cursors.WaitCursor
        Try
            Call modLogin.wp_GetLastMonthDate(ddt_FromDate, ddt_ToDate)
            dtpFromDate.Value = ddt_FromDate
            dtpToDate.Value = ddt_ToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    'EVENT : THIS YEAR CLICK
    Private Sub tsmiThisYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiThisYear.Click
        Dim ddt_FromDate As DateTime
        Dim ddt_ToDate As DateTime

        Me.Cursor = Cursors.WaitCursor
        Try
            Call modLogin.wp_GetThisYearDate(ddt_FromDate, ddt_ToDate)
            dtpFromDate.Value = ddt_FromDate
            dtpToDate.Value = ddt_ToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    'EVENT : LAST YEAR CLICK
    Private Sub tsmiLastYear_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiLastYear.Click
        Dim ddt_FromDate As DateTime
        Dim ddt_ToDate As DateTime

        Me.Cursor = Cursors.WaitCursor
        Try
            Call modLogin.wp_GetLastYearDate(ddt_FromDate, ddt_ToDate)
            dtpFromDate.Value = ddt_FromDate
            dtpToDate.Value = ddt_ToDate
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    'EVENT : ALL CLICK
    Private Sub tsmiAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiAll.Click
        Try
            ' Unchecking leaves the picker values as they were and changes only their Checked
            ' state.
            dtpFromDate.Checked = False
            dtpToDate.Checked = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    'METHOD: FILL TREEVIEW
    Private Sub wp_FillTreeView()
        Try
            Dim tn_Expense, tn_ExpenseSummary As TreeNode
            Dim tn_Root As New TreeNode
            ' The root is added under the key "PMMIS" and gets Tag 0, which tvPMMIS_AfterSelect
            ' treats as a group node that shows no report.
            tn_Root = tvPMMIS.Nodes.Add("PMMIS")
            tn_Root.Text = "Project Manager MIS"
            tn_Root.Tag = 0
            tn_Root.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim tn_Project, tn_ProjectSummary, tn_Summary, tn_TaskSummary As TreeNode
            Dim tn_Timesheet As New TreeNode
            tn_Timesheet = tn_Root.Nodes.Add("Timesheet")
            tn_Timesheet.Text = "Timesheet"
            ' Branch Tags 1000, 2000 and 3000 mark group nodes. They must stay in the skip list in
            ' tvPMMIS_AfterSelect, or selecting a branch would call wp_ShowReport.
            tn_Timesheet.Tag = 1000
            tn_Timesheet.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            tn_ProjectSummary = New TreeNode
            tn_ProjectSummary = tn_Timesheet.Nodes.Add("ProjectSummary")
            tn_ProjectSummary.Text = "Project Summary"
            ' Leaf Tags 1 to 4 are the report identifiers that tvPMMIS_AfterSelect and
            ' btnEnlarge_Click pass on, so changing one here means changing the matching Case
            ' there.
            tn_ProjectSummary.Tag = 1

            tn_TaskSummary = New TreeNode
            tn_TaskSummary = tn_Timesheet.Nodes.Add("ProjectSummary")
            tn_TaskSummary.Text = "Task Summary"
            tn_TaskSummary.Tag = 2

            tn_Expense = New TreeNode
            tn_Expense = tn_Root.Nodes.Add("Expense")
            tn_Expense.Text = "Expense"
            tn_Expense.Tag = 2000
            tn_Expense.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            tn_ExpenseSummary = New TreeNode
            tn_ProjectSummary = tn_Expense.Nodes.Add("ExpenseSummary")
            tn_ProjectSummary.Text = "Summary"
            ' This Expense leaf gets Tag 3, which selects the expense-type combo in
            ' tvPMMIS_AfterSelect.
            tn_ProjectSummary.Tag = 3

            tn_Project = New TreeNode
            tn_Project = tn_Root.Nodes.Add("Project")
            tn_Project.Text = "Project"
            tn_Project.Tag = 3000
            tn_Project.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            tn_Summary = New TreeNode
            tn_Summary = tn_Project.Nodes.Add("Summary")
            tn_Summary.Text = "Summary"
            ' Tag 4 gives the Project branch its own summary, which loads the project list just as
            ' Tag 1 does.
            tn_Summary.Tag = 4
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    'METHOD: FILL TREEVIEW (PROFESSIONAL)
    Private Sub wp_FillTreeView_prof()
        Try
            Dim tn_Root As New TreeNode
            ' The professional tree repeats the root and Timesheet branch of wp_FillTreeView with
            ' the same Tags, so the shared Case handling in tvPMMIS_AfterSelect applies unchanged.
            tn_Root = tvPMMIS.Nodes.Add("PMMIS")
            tn_Root.Text = "Project Manager MIS"
            tn_Root.Tag = 0
            tn_Root.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            Dim tn_ProjectSummary, tn_TaskSummary As TreeNode
            Dim tn_Timesheet As New TreeNode
            tn_Timesheet = tn_Root.Nodes.Add("Timesheet")
            tn_Timesheet.Text = "Timesheet"
            tn_Timesheet.Tag = 1000
            tn_Timesheet.NodeFont = New Font("Verdana", 10, FontStyle.Bold)

            tn_ProjectSummary = New TreeNode
            tn_ProjectSummary = tn_Timesheet.Nodes.Add("ProjectSummary")
            tn_ProjectSummary.Text = "Project Summary"
            tn_ProjectSummary.Tag = 1

            tn_TaskSummary = New TreeNode
            tn_TaskSummary = tn_Timesheet.Nodes.Add("ProjectSummary")
            tn_TaskSummary.Text = "Task Summary"
            ' Only Tags 0, 1000, 1 and 2 exist in this tree, so the Case branches for Tags 3 and 4
            ' are never reached in edition 4.
            tn_TaskSummary.Tag = 2
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

End Class
