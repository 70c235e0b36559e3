''' <summary>
''' A reporting-manager form that lists submitted timesheets whose stmStatus_syscID is 6 for
''' employees reporting to gl_EmpID, each labelled with the literal 'Approved'. From it the manager
''' can open a reject dialog for the selected row. Load binds the grid with wp_Fill before
''' wp_AddTblStyles, because the styling addresses columns by index and they exist only once data is
''' bound. A floating, draggable search panel rebuilds the same query with optional filters through
''' ClsConditionBuilder. The drag works because MouseDown and MouseMove share ptDragStart, and the
''' shared objfrmRMTSApprovedReject reference keeps a second reject dialog from being built.
''' </summary>
Public Class frmRMTSHistory
    Implements IMaster

    ''' <summary>
    ''' Pointer position inside grpsearch when the left button went down, so MouseMove can shift the
    ''' panel by how far the pointer has travelled since then.
    ''' </summary>
    Private ptDragStart As Point

    Private Sub btnReject_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReject.Click
        ' Each guard below uses Exit Try rather than Exit Sub, so control still reaches the line
        ' that restores the arrow cursor.
        Me.Cursor = Cursors.WaitCursor
        Try
            If grdApprovedTimesheet.RowCount = 0 Then
                MsgBox("No Approved Timesheet to reject.", MsgBoxStyle.Exclamation)
                epRMTimeSheetHistory.SetError(grdApprovedTimesheet, "No Approved Timesheet to reject.")
                Exit Try
            End If

            ' A current row can exist without being selected, for example right after wp_Search
            ' calls ClearSelection, so the user must have actually picked a row.
            If Not grdApprovedTimesheet.CurrentRow.Selected Then
                MsgBox("No Approved Timesheet selected to reject.", MsgBoxStyle.Exclamation)
                epRMTimeSheetHistory.SetError(grdApprovedTimesheet, "No Approved Timesheet selected to reject.")
                Exit Try
            End If

            ' A new dialog is built only when the shared reference is empty; otherwise the
            ' existing instance is just brought forward.
            If IsNothing(objfrmRMTSApprovedReject) Then
                objfrmRMTSApprovedReject = New frmRMTSApprovedReject()
                ' Values are read by column name from the current row, so the hidden stmID column
                ' must stay in the query even though it is not displayed.
                objfrmRMTSApprovedReject.SubmitID = grdApprovedTimesheet("stmID", grdApprovedTimesheet.CurrentRow.Index).Value
                objfrmRMTSApprovedReject.FromDate = grdApprovedTimesheet("stmFromDate", grdApprovedTimesheet.CurrentRow.Index).Value
                objfrmRMTSApprovedReject.ToDate = grdApprovedTimesheet("stmToDate", grdApprovedTimesheet.CurrentRow.Index).Value
                objfrmRMTSApprovedReject.ShowDialog()
                ' Re-query once the modal dialog returns, so the grid reflects whatever the dialog
                ' changed.
                Call wp_Fill()
            Else
                objfrmRMTSApprovedReject.Focus()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub


    Private Sub frmRMTSHistory_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            objfrmRMTSHistory = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub frmRMTSHistory_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            ' wp_Fill must come before wp_AddTblStyles, whose Columns(0) to Columns(5) references
            ' fail when nothing is bound yet.
            Call wp_Fill()
            Call wp_FillCboEmployee()
            Call wp_AddTblStyles()
            Call wp_SetIcon()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_SetIcon()
        Try
            ' Chr(13) & Chr(10) is a carriage return and line feed, splitting the title over two
            ' lines.
            tsptitle.Text = "Reporting Manager" & Chr(13) & Chr(10) & "Timesheet History"
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, modConnection.sg_ReleaseDate)
        End Try
    End Sub

    Private Sub wp_FillCboEmployee()
        Dim strSQL As String = ""
        Try
            ' Only employees whose reporting manager is gl_EmpID are offered; the id is
            ' concatenated straight into the SQL text.
            strSQL = "SELECT empID,empName " & _
            " FROM Employee" & _
            " WHERE empReportingMngr_empID = " & gl_EmpID

            CboSEmployee.DataSource = clsDataStore.Access.FillStatement(strSQL)
            CboSEmployee.DisplayMember = "empName"
            CboSEmployee.ValueMember = "empID"

            If CboSEmployee.Items.Count > 0 Then
                ' Binding a data source selects the first item automatically, so it is cleared
                ' here; with no value selected, wp_Search skips the employee filter.
                CboSEmployee.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' With an empty body this always returns False, the Boolean default.
    ''' </summary>
    Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid

    End Function

    Sub wp_Add() Implements IMaster.wp_Add

    End Sub
    Sub wp_Clear() Implements IMaster.wp_Clear

    End Sub
    Sub wp_Delete() Implements IMaster.wp_Delete

    End Sub
    Sub wp_Edit() Implements IMaster.wp_Edit

    End Sub
    Sub wp_Fill() Implements IMaster.wp_Fill
        Try
            Dim strSQL As String = ""

            ' The Timesheet join is grouped away: GROUP BY includes timesheet.stmid, so a
            ' submission with, say, three Timesheet rows still yields one grid row. The filters
            ' sit in HAVING because they come after GROUP BY. The select order fixes the column
            ' indexes that wp_AddTblStyles relies on.
            strSQL = "SELECT SubmitTimesheet.stmID,SubmitTimesheet.stmFromDate, SubmitTimesheet.stmToDate,Employee.empName, 'Approved' as Status,Employee.empid " & _
                                " FROM (SubmitTimesheet " & _
                                " LEFT JOIN Timesheet ON timesheet.stmid = SubmitTimesheet.stmid)" & _
                                " LEFT JOIN Employee ON SubmitTimesheet.empID = Employee.empID " & _
                                " GROUP BY timesheet.stmid, SubmitTimesheet.stmID,SubmitTimesheet.stmDate, SubmitTimesheet.stmFromDate,SubmitTimesheet.stmToDate, SubmitTimesheet.stmStatus_syscID, Employee.empName,empReportingMngr_empID,Employee.empid " & _
                                " HAVING SubmitTimesheet.stmStatus_syscID = " & 6 & " AND empReportingMngr_empID = " & gl_EmpID

            grdApprovedTimesheet.DataSource = clsDataStore.Access.FillStatement(strSQL)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_AddTblStyles()
        Try
            ' Column indexes follow the select list: 0 stmID and 5 empid are hidden, and 1 to 4
            ' are the visible dates, name and status.
            With grdApprovedTimesheet
                .ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
                .Columns(0).Visible = False
                .Columns(1).HeaderText = "From Date"
                .Columns(1).Width = 100
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "To Date"
                .Columns(2).Width = 100
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).HeaderText = "Employee Name"
                .Columns(3).Width = 150
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(4).HeaderText = "Status"
                .Columns(4).Width = 100
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).ReadOnly = False
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter

                .Columns(5).Visible = False

            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Sub wp_Retrieve() Implements IMaster.wp_Retrieve

    End Sub
   
    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub grdApprovedTimesheet_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdApprovedTimesheet.CellContentClick

    End Sub

    Private Sub btnShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAll.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Reloads through wp_Fill, which ignores whatever is entered in the search panel.
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Search()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub wp_Search()
        Dim clsconBuider As New ClsConditionBuilder
        Dim strSQL As String
        Try
            ' Same select as wp_Fill, but filtered with WHERE instead of HAVING so
            ' ClsConditionBuilder can append its conditions after the base query; the grouping is
            ' added only afterwards.
            strSQL = "SELECT SubmitTimesheet.stmID,SubmitTimesheet.stmFromDate, SubmitTimesheet.stmToDate,Employee.empName, 'Approved' as Status,Employee.empid " & _
                                " FROM (SubmitTimesheet " & _
                                " LEFT JOIN Timesheet ON timesheet.stmid = SubmitTimesheet.stmid)" & _
                                " LEFT JOIN Employee ON SubmitTimesheet.empID = Employee.empID " & _
                                " WHERE SubmitTimesheet.stmStatus_syscID = " & 6 & " AND empReportingMngr_empID = " & gl_EmpID

            ' The trailing space keeps the base query separated from the first appended condition.
            clsconBuider.BaseQuery = strSQL & " "
            ' Both date pickers test stmFromDate, so the range applies to the start date only:
            ' From day 1 and To day 7 keep submissions starting on days 1 to 7 inclusive, whatever
            ' their end date. A picker is used only when its check box is ticked.
            If dtpSFromDate.Checked = True Then clsconBuider.Add("stmFromDate", ClsConditionBuilder.ComparisionOperator.GreaterThanOrEqualTo, ClsConditionBuilder.DataType.DateTimeType, dtpSFromDate.Value.Date, Nothing, True)
            If dtpSToDate.Checked = True Then clsconBuider.Add("stmFromDate", ClsConditionBuilder.ComparisionOperator.LessThanOrEqualTo, ClsConditionBuilder.DataType.DateTimeType, dtpSToDate.Value.Date, Nothing, True)
            ' The employee condition is added only when the combo has a selected value.
            If Not IsNothing(CboSEmployee.SelectedValue) Then clsconBuider.Add("Employee.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, CboSEmployee.SelectedValue, Nothing, True)

            strSQL = clsconBuider.GetQuery

            ' Appended after the conditions so the SQL stays in WHERE, then GROUP BY order,
            ' collapsing the rows multiplied by the Timesheet join.
            strSQL = strSQL & " group by SubmitTimesheet.stmID,SubmitTimesheet.stmFromDate, SubmitTimesheet.stmToDate,Employee.empName,Employee.empid "

            grdApprovedTimesheet.DataSource = clsDataStore.Access.FillStatement(strSQL)
            ' Leaves no row selected, so btnReject refuses to act until the user clicks a row.
            grdApprovedTimesheet.ClearSelection()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Public Sub New()
        ' The custom renderer is assigned after InitializeComponent, since the toolbar does not
        ' exist before that call.
        MyBase.New()

        'This call is required by the Windows Form Designer.
        Call InitializeComponent()

        'Add any initialization after the InitializeComponent() call.
        tsApproveTimesheet.Renderer = New ClsToolbarRenderer()

    End Sub

   
    Private Sub btnShowSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowSearch.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_ShowSearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Toggles the search panel: a hidden panel is shown, expanded and placed, and a visible one is
    ''' simply hidden.
    ''' </summary>
    Private Sub wp_ShowSearch()
        Me.Cursor = Cursors.WaitCursor
        Try
            If Not grpsearch.Visible = True Then
                grpsearch.Visible = True
                grpsearch.Expanded = True
                ' The panel is placed 950 pixels left of the toolbar's right edge and 10 pixels
                ' below its top.
                grpsearch.Location = New Point(Me.tsApproveTimesheet.Right - 950, Me.tsApproveTimesheet.Top + 10)
                grpsearch.Focus()
                ' Focus moves to the from-date picker so typing can start there.
                dtpSFromDate.Focus()
            Else
                grpsearch.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub grpsearch_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grpsearch.MouseDown
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Only the left button starts a drag; MouseMove checks the same button.
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ptDragStart = e.Location
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub grpsearch_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grpsearch.MouseMove
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' Adds the pointer's travel since the press to the panel location: a press at
                ' (10,5) and a move to (14,8) shift the panel by (4,3). Because the pointer
                ' coordinates are relative to the moving panel, each later move is measured from
                ' the same grab point.
                grpsearch.Location = grpsearch.Location + (e.Location - ptDragStart)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearchClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Only hides the panel; the pickers and combo keep their values for the next search.
            grpsearch.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
