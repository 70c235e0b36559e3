''' <summary>
''' Reporting manager screen listing the submitted expense periods of the user's reports. Each
''' period is ticked Approve or Reject (a rejection takes its reason), and Save writes the status
''' of the ticked periods and of their expenses in one transaction.
''' </summary>
Public Class frmApproveExpense
    Implements IMaster
    ''' <summary>
    ''' Add, modify and delete rights, filled by reference in wp_CheckRightsOnLoad; only the add
    ''' right is read, and it enables both New and Save.
    ''' </summary>
    Dim wb_Add As Boolean
    Dim wb_Modify As Boolean
    Dim wb_Delete As Boolean
    ''' <summary>
    ''' Holds the pending periods plus the Approve and Reject columns added in wp_Fill. It is
    ''' replaced on every refill and is also handed to the reject reason dialog, which works on the
    ''' same rows.
    ''' </summary>
    Dim odt_Approve As DataTable
    ''' <summary>
    ''' Set only after a commit in wp_Edit, so btnSave_Click rebuilds the list only when the save
    ''' went through.
    ''' </summary>
    Dim wb_Saved As Boolean

    Public Sub New()
        InitializeComponent()
        tsApproveExpense.Renderer = New ClsToolbarRenderer()
    End Sub

#Region " Interface Methods"
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        ' Starts false and becomes true at the first row with either box ticked. With no rows the
        ' loop never runs, so the result stays false and the grid shows the error.
        wf_Isvalid = False
        For Each lo_Row As DataRow In odt_Approve.Rows
            If lo_Row("Approve") = True Or lo_Row("Reject") = True Then wf_Isvalid = True
        Next
        epAppExpense.SetError(grdAppExpense, If(wf_Isvalid, "", "Please select Expense for Approval"))
    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add
    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear
        epAppExpense.SetError(grdAppExpense, "")
        ' Re-reads the rights, so New and Save follow the module rights as they stand now and not
        ' as they were when the form opened.
        wp_CheckRightsOnLoad()
    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete
    End Sub

    ''' <summary>
    ''' Approved periods and their expenses get status Approved, rejected ones Rejected with the
    ''' reason; unticked periods stay submitted.
    ''' </summary>
    Private Sub wp_Edit() Implements IMaster.wp_Edit
        Dim lo_Tran As New clsDataStore.Access.Transaction
        Dim ll_Status As Long
        Try
            ' Cleared first, so a failed save leaves it false and the caller keeps the grid with
            ' its ticks.
            wb_Saved = False
            lo_Tran.BeginTransaction()
            For Each lo_Row As DataRow In odt_Approve.Rows
                If lo_Row("Approve") = True Or lo_Row("Reject") = True Then
                    ' Approve decides when both are set, but the cell locking in
                    ' grdAppExpense_CellContentClick keeps a row from having both ticked.
                    ll_Status = If(lo_Row("Approve") = True, eSysChild.Approved, eSysChild.Rejected)
                    ' Appending "" turns a DBNull reason on an approved row into empty text. The
                    ' status date comes from gdt_SQLDate, written as 'yyyy-MM-dd'.
                    lo_Tran.UpdateStatement("UPDATE SubmitExpense SET seStatus_syscID = @p0, seStatusReason = @p1, seStatusDate = @p2 WHERE seID = @p3",
                                            ll_Status, lo_Row("seStatusReason") & "", Format(gdt_SQLDate, "yyyy-MM-dd"), lo_Row("seID"))
                    ' Every expense of the period takes the same status as the period, matched by
                    ' its seID.
                    lo_Tran.UpdateStatement("UPDATE Expense SET expStatus_syscID = @p0 WHERE seID = @p1", ll_Status, lo_Row("seID"))
                End If
            Next
            ' Reached only if every update succeeded. Any exception rolls back the periods already
            ' written, so a save is all or nothing.
            lo_Tran.CommitTransaction()
            wb_Saved = True
            MsgBox("Record Saved!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "TimeTracker")
        Catch ex As Exception
            lo_Tran.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Lists the periods still submitted whose employee reports to the user, with the total of
    ''' their expenses; seID keys the rows for the reject reason dialog.
    ''' </summary>
    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Try
            ' The total is a correlated subquery, so a period with no expenses still appears, with
            ' an empty total. A period whose employee row is missing gets a null manager and fails
            ' the filter.
            odt_Approve = clsDataStore.Access.FillStatement("SELECT SubmitExpense.seID, seFromDate, seToDate, empName, " &
                          "(SELECT SUM(expTotalAmount) FROM Expense WHERE Expense.seID = SubmitExpense.seID) AS [Total Amount], seDate, " &
                          "seLastRejectReason, seStatusReason FROM SubmitExpense LEFT JOIN Employee ON Employee.empID = SubmitExpense.empID " &
                          "WHERE seStatus_syscID = @p0 AND empReportingMngr_empID = @p1 ORDER BY seFromDate", eSysChild.Submitted, gl_EmpID)
            ' Adding a column with a default also fills the rows already loaded, so Approve and
            ' Reject read False, never DBNull, in the Boolean tests.
            odt_Approve.Columns.Add(New DataColumn("Approve", GetType(Boolean)) With {.DefaultValue = False})
            odt_Approve.Columns.Add(New DataColumn("Reject", GetType(Boolean)) With {.DefaultValue = False})
            odt_Approve.PrimaryKey = New DataColumn() {odt_Approve.Columns("seID")}
            grdAppExpense.DataSource = odt_Approve
            ' The headers follow the grid's column order: the eight query columns, then Approve
            ' and Reject. Column 0 (seID) is hidden below.
            Dim ls_Headers() As String = {"", "From Date", "To Date", "Name", "Total Amount", "Submitted On", "Last Reject Reason", "Status Reason", "Approve", "Reject"}
            For li_Col As Integer = 0 To grdAppExpense.Columns.Count - 1
                grdAppExpense.Columns(li_Col).HeaderText = ls_Headers(li_Col)
                ' Only columns 8 and 9, Approve and Reject, stay editable.
                grdAppExpense.Columns(li_Col).ReadOnly = li_Col < 8
            Next
            grdAppExpense.Columns(0).Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
    End Sub
#End Region

#Region "Form Events"
    Private Sub frmApproveExpense_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        ' Clears the global reference so the next request opens a new instance.
        objfrmApproveExpense = Nothing
    End Sub

    Private Sub frmApproveExpense_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            tsptitle.Text = "Reporting Manager" & vbNewLine & "Approve Expense"
            ' The rights are set before the fill, so the buttons are right even if the query
            ' fails.
            wp_CheckRightsOnLoad()
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        ' Rebuilds the pending list from the database, dropping any unsaved ticks.
        wp_Clear()
        wp_Fill()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' Commits a check box still in edit, so the table holds the last tick before
            ' validation.
            grdAppExpense.EndEdit()
            ' An empty grid skips the save without showing the grid error.
            If grdAppExpense.Rows.Count > 0 AndAlso wf_Isvalid() Then
                wp_Edit()
                ' The rebuilt list drops the saved periods, which are no longer in Submitted
                ' status.
                If wb_Saved Then
                    wp_Clear()
                    wp_Fill()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Keeps Approve and Reject apart, and asks for the reason of a rejection: without one, Reject
    ''' is unticked again.
    ''' </summary>
    Private Sub grdAppExpense_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdAppExpense.CellContentClick
        Dim lo_Row As DataRow
        Dim lo_frm As frmExpenseRejectReason
        Try
            ' Header clicks come with row index -1 and are ignored.
            If e.RowIndex < 0 Then Exit Sub
            ' Ends the check box edit, so the row holds this click.
            grdAppExpense.EndEdit()
            ' Works on the bound DataRow and not the cell, so the changes below reach odt_Approve
            ' and the grid at once.
            lo_Row = CType(grdAppExpense.Rows(e.RowIndex).DataBoundItem, DataRowView).Row
            If grdAppExpense.Columns(e.ColumnIndex).Name = "Reject" Then
                ' The dialog opens only when this click ticked Reject. It receives the shared
                ' table and the row's seID, and the reason it leaves in seStatusReason is checked
                ' next.
                If lo_Row("Reject") = True Then
                    lo_frm = New frmExpenseRejectReason
                    lo_frm.StaticID = lo_Row("seID")
                    lo_frm.SubmitExpense = odt_Approve
                    lo_frm.ShowDialog()
                End If
                ' An empty reason, or a Reject that was just unticked, clears both fields. This
                ' way a rejection is never saved without a reason, and an old reason is not left
                ' behind.
                If lo_Row("seStatusReason") & "" = "" Or lo_Row("Reject") = False Then
                    lo_Row("Reject") = False
                    lo_Row("seStatusReason") = ""
                End If
            End If
            ' Each box is locked while the other is ticked, whichever column was clicked. For
            ' example, ticking Approve makes Reject read-only until Approve is cleared.
            grdAppExpense.Rows(e.RowIndex).Cells("Reject").ReadOnly = lo_Row("Approve")
            grdAppExpense.Rows(e.RowIndex).Cells("Approve").ReadOnly = lo_Row("Reject")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub
#End Region

    Private Sub wp_CheckRightsOnLoad()
        Try
            ' Fills the three rights by reference for the expense approval module.
            gp_CheckModuleRights(eModules.ReportingManager_Expense_Approve, wb_Add, wb_Modify, wb_Delete)
            btnNew.Enabled = wb_Add
            btnSave.Enabled = wb_Add
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical + MsgBoxStyle.OkOnly, "TimeTracker")
        End Try
    End Sub

End Class
