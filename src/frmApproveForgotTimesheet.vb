''' <summary>
''' Reporting manager screen that lists the team's pending forgot-timesheet requests
''' (frmForgotTimesheetRequest) and approves (6) or rejects (5) them. An approved request lets the
''' employee enter that past day in frmTimeSheet.
''' </summary>
Public Class frmApproveForgotTimesheet
    Implements IMaster
    ''' <summary>
    ''' Rights filled by gp_CheckModuleRights; only the add right is read, and it enables the New
    ''' and Save buttons.
    ''' </summary>
    Private wb_Add As Boolean
    Private wb_Modify As Boolean
    Private wb_Delete As Boolean
    ''' <summary>
    ''' The pending requests bound to the grid, with the added Approve and Reject columns; replaced
    ''' on every wp_Fill.
    ''' </summary>
    Private odt_Approve As DataTable
    ''' <summary>
    ''' Set only after a commit in wp_Edit; btnSave_Click refills the grid only then.
    ''' </summary>
    Private wb_Saved As Boolean

    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Try
            ' Select returns the rows with either box ticked. An empty result, including an empty
            ' table, means there is nothing to save, so the grid shows the error.
            If odt_Approve.Select("Approve = True OR Reject = True").Length = 0 Then
                epAppFrgtTms.SetError(grdAppFrgtTms, "Please select the request to approve or reject")
                Return False
            End If
            epAppFrgtTms.SetError(grdAppFrgtTms, "")
            Return True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add
    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear
        Try
            ' If the box was ticked, unticking it runs chkAppAll_CheckedChanged. That clears
            ' Approve on every row that is not rejected, before both callers refill the table.
            chkAppAll.Checked = False
            epAppFrgtTms.SetError(grdAppFrgtTms, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete
    End Sub

    ''' <summary>
    ''' Writes the ticked rows in one transaction; untouched rows stay pending.
    ''' </summary>
    Private Sub wp_Edit() Implements IMaster.wp_Edit
        Dim objTran As New clsDataStore.Access.Transaction
        Try
            ' Cleared first, so a failed save keeps the list and its ticks on screen.
            wb_Saved = False
            objTran.BeginTransaction()
            ' Only ticked rows are written. Approve decides the status, so a row with both set
            ' would be approved.
            For Each dr As DataRow In odt_Approve.Select("Approve = True OR Reject = True")
                ' The status date is today's date from the local clock, written as 'yyyy-MM-dd'.
                objTran.UpdateStatement("UPDATE ForgotTimesheetRequest SET ftrStatus_syscID = @p0, ftrStatusDate = @p1 WHERE ftrID = @p2", _
                    CLng(IIf(dr("Approve"), eSysChild.Approved, eSysChild.Rejected)), Format(Today, "yyyy-MM-dd"), dr("ftrID"))
            Next
            ' All ticked requests commit together, or all roll back after any exception.
            objTran.CommitTransaction()
            wb_Saved = True
            MsgBox("Record Saved!", MsgBoxStyle.Information, "TimeTracker")
        Catch ex As Exception
            objTran.RollbackTransaction()
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Lists the submitted (4) requests of the employees reporting to the signed-in manager.
    ''' </summary>
    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Try
            ' Keeps requests in Submitted status whose employee reports to gl_EmpID, ordered by
            ' the day the timesheet is for. A request whose employee row is missing fails the
            ' manager filter.
            odt_Approve = clsDataStore.Access.FillStatement("SELECT ForgotTimesheetRequest.ftrID, Employee.empName AS [Employee], ForgotTimesheetRequest.ftrDate AS [Request Date], " & _
                          "ForgotTimesheetRequest.ftrTimesheetDate AS [Timesheet Date], ForgotTimesheetRequest.ftrReason AS [Reason] " & _
                          "FROM ForgotTimesheetRequest LEFT JOIN Employee ON ForgotTimesheetRequest.empID = Employee.empID " & _
                          "WHERE ForgotTimesheetRequest.ftrStatus_syscID = @p0 AND Employee.empReportingMngr_empID = @p1 ORDER BY ForgotTimesheetRequest.ftrTimesheetDate", _
                          CLng(eSysChild.Submitted), gl_EmpID)
            ' The False default also fills the rows already loaded, so the Boolean tests and the
            ' Select filter never meet DBNull.
            odt_Approve.Columns.Add(New DataColumn("Approve", GetType(Boolean)) With {.DefaultValue = False})
            odt_Approve.Columns.Add(New DataColumn("Reject", GetType(Boolean)) With {.DefaultValue = False})
            grdAppFrgtTms.DataSource = odt_Approve
            ' The key stays in the table for wp_Edit but is hidden from the user.
            grdAppFrgtTms.Columns("ftrID").Visible = False
            For Each dc As DataGridViewColumn In grdAppFrgtTms.Columns
                ' Every column except Approve and Reject is read-only.
                dc.ReadOnly = (dc.Name <> "Approve" And dc.Name <> "Reject")
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
    End Sub

    Private Sub frmApproveForgotTimesheet_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Clears the global reference so the next request opens a new instance.
            objfrmApproveForgotTimesheet = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub frmApproveForgotTimesheet_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            ' The rights are applied before the fill, so the buttons are set even if the query
            ' fails.
            wp_CheckRightsOnLoad()
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            wp_Clear()
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Cursor = Cursors.WaitCursor
        Try
            ' The ticks of the row being edited go to the table before they are read.
            BindingContext(odt_Approve).EndCurrentEdit()
            If wf_Isvalid() Then
                wp_Edit()
                If wb_Saved Then
                    wp_Clear()
                    wp_Fill()
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        ' The arrow cursor comes back after both success and error, since neither catch rethrows.
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' A tick is committed at once; Approve and Reject are kept exclusive by locking the other cell
    ''' while one is ticked.
    ''' </summary>
    Private Sub grdAppFrgtTms_CellContentClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdAppFrgtTms.CellContentClick
        Try
            ' Commits the check box at once, so CellValueChanged runs on the click rather than
            ' when the cell loses focus.
            grdAppFrgtTms.EndEdit()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub grdAppFrgtTms_CellValueChanged(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdAppFrgtTms.CellValueChanged
        Try
            ' Changes reported for the header row are ignored.
            If e.RowIndex < 0 Then Exit Sub
            Dim ls_Column As String = grdAppFrgtTms.Columns(e.ColumnIndex).Name
            If ls_Column = "Approve" Or ls_Column = "Reject" Then
                ' The other box of the row is read-only while this one is ticked and editable once
                ' it is cleared. For example, ticking Reject locks Approve.
                grdAppFrgtTms.Item(IIf(ls_Column = "Approve", "Reject", "Approve"), e.RowIndex).ReadOnly = grdAppFrgtTms.Item(ls_Column, e.RowIndex).Value
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub chkAppAll_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkAppAll.CheckedChanged
        Try
            ' The box can change before the first fill, when there is no table yet.
            If IsNothing(odt_Approve) Then Exit Sub
            ' A rejected row keeps its Reject.
            For Each dr As DataRow In odt_Approve.Rows
                ' Otherwise Approve follows the select-all box on every row, both when it is
                ' ticked and when it is unticked.
                If Not dr("Reject") Then dr("Approve") = chkAppAll.Checked
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Items(0) is btnNew and Items(2) is btnSave; both need the add right of the module.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            ' A profile ID of -1 skips the rights check and leaves both buttons as the designer
            ' set them.
            If gl_ProfileID = -1 Then
                Exit Sub
            End If
            ' Fills the three rights by reference for the forgot timesheet approval module.
            gp_CheckModuleRights(eModules.ReportingManager_Timesheet_ApproveForgotTimesheet, wb_Add, wb_Modify, wb_Delete)
            tsAppFrgtTms.Items(0).Enabled = wb_Add
            tsAppFrgtTms.Items(2).Enabled = wb_Add
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()
        tsAppFrgtTms.Renderer = New ClsToolbarRenderer
    End Sub
End Class
