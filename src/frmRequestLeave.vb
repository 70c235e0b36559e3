''' <summary>
''' Leave requests. Opened with 3 (My menu) an employee requests leave within the EmployeeLeave
''' balance and deletes pending requests; opened with 38, 48 or 21 it lists the requests of the
''' project manager's projects, the reporting manager's team or the whole organization, read-only.
''' frmApproveLeave approves or rejects the submitted requests.
''' </summary>
Public Class frmRequestLeave
    Implements IMaster
    ''' <summary>
    ''' The module the form was opened with, set through LoadRequestLeave before Load. It sets the
    ''' title, which controls are visible, the WHERE clause in wp_Fill, and the module whose rights
    ''' are checked.
    ''' </summary>
    Private wl_ModID As Long
    ''' <summary>
    ''' The id and status of the grid row clicked last. Zero means no row has been clicked since the
    ''' last wp_Clear, and wp_Delete relies on these values.
    ''' </summary>
    Private wl_RlID As Long
    Private wl_Status As Long
    ''' <summary>
    ''' These flags are passed to gp_CheckModuleRights, and the toolbar items are enabled from them
    ''' afterwards.
    ''' </summary>
    Private wb_Add As Boolean
    Private wb_Modify As Boolean
    Private wb_Delete As Boolean

    ''' <summary>
    ''' This must be set before the form is shown, because Load reads it to pick the mode.
    ''' </summary>
    Public Property LoadRequestLeave() As Long
        Get
            Return wl_ModID
        End Get
        Set(ByVal Value As Long)
            wl_ModID = Value
        End Set
    End Property

#Region "Procedures and functions implemented"
    Private Function wf_Isvalid() As Boolean Implements IMaster.wf_Isvalid
        Dim ld_Days, ld_Balance As Double
        Try
            wf_Isvalid = False
            ' Without a leave type, no balance row can be looked up, so the check stops here and
            ' the error provider marks the combo.
            If cboLeave.SelectedIndex = -1 Then
                epReqLeave.SetError(cboLeave, "Please select the leave")
                cboLeave.Focus()
                Exit Function
            End If
            epReqLeave.SetError(cboLeave, "")
            ' Only the date parts are compared, so the time of day held by the pickers cannot
            ' reject a request for a single day.
            If dtpToDate.Value.Date < dtpFromDate.Value.Date Then
                MsgBox("To Date should not be before From Date", MsgBoxStyle.Critical, "TimeTracker")
                dtpToDate.Focus()
                Exit Function
            End If
            ' Both ends count. From the 3rd to the 5th gives DateDiff 2 + 1 = 3 days, and the same
            ' date gives 1 day. A half day is always 0.5, whatever the dates.
            ld_Days = IIf(chkHalfDay.Checked, 0.5, DateDiff(DateInterval.Day, dtpFromDate.Value.Date, dtpToDate.Value.Date) + 1)
            ' The balance row of the selected type is found by lvID. If the employee has no
            ' EmployeeLeave row for the type, Select returns no rows, indexing (0) throws, and the
            ' Catch below shows the error. Outstanding has already had the pending requests
            ' subtracted.
            ld_Balance = wf_LeaveBalance(gl_EmpID).Select("lvID = " & cboLeave.SelectedValue)(0)("Outstanding")
            ' For example, Total 10, Taken 6.5 and Pending 1 give Outstanding 2.5. A request for 3
            ' days is refused, while a request for 2.5 days passes, since only a larger value
            ' fails.
            If ld_Days > ld_Balance Then
                MsgBox("The leave requested (" & ld_Days & " days) is more than the balance of " & ld_Balance & " days", MsgBoxStyle.Critical, "TimeTracker")
                Exit Function
            End If
            wf_Isvalid = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Function

    Private Sub wp_Add() Implements IMaster.wp_Add
        ' The applied date is passed once as @p2 and fills both rlAppliedDate and rlStatusDate. A
        ' full day stores type 0. An insert error is shown here and not passed up, so
        ' btnSave_Click still clears and refills the form afterwards.
        Try
            ' A new request is Submitted (4); a half day is marked 7 and covers its From Date only.
            clsDataStore.Access.InsertStatement("INSERT INTO RequestLeave(empID,lvID,rlAppliedDate,rlFromDate,rlToDate,rlType_syscID,rlNotes,rlStatus_syscID,rlStatusDate) VALUES(@p0,@p1,@p2,@p3,@p4,@p5,@p6,@p7,@p2)", _
                gl_EmpID, cboLeave.SelectedValue, Format(dtpAppliedDate.Value.Date, "yyyy-MM-dd"), Format(dtpFromDate.Value.Date, "yyyy-MM-dd"), _
                Format(dtpToDate.Value.Date, "yyyy-MM-dd"), IIf(chkHalfDay.Checked, CLng(eSysChild.HalfDay), 0), Trim(txtNotes.Text), CLng(eSysChild.Submitted))
            MsgBox("Record Saved!", MsgBoxStyle.Information, "TimeTracker")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Clear() Implements IMaster.wp_Clear
        Try
            ' Resetting the selection means Delete asks for a request until a grid row is clicked
            ' again.
            wl_RlID = 0
            wl_Status = 0
            dtpAppliedDate.Value = Today
            dtpFromDate.Value = Today
            dtpToDate.Value = Today
            chkHalfDay.Checked = False
            txtNotes.Clear()
            ' The first leave type is preselected only when the combo has items, so an employee
            ' with no leave types is not indexed out of range.
            If cboLeave.Items.Count > 0 Then cboLeave.SelectedIndex = 0
            epReqLeave.SetError(cboLeave, "")
            ' Rights are applied again on every clear, which sets the toolbar state after each
            ' save and delete.
            wp_CheckRightsOnLoad()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Only the employee's own request that is still Submitted can be deleted.
    ''' </summary>
    Private Sub wp_Delete() Implements IMaster.wp_Delete
        Try
            ' Zero means no row has been clicked since the last wp_Clear or since Load.
            If wl_RlID = 0 Then
                MsgBox("Please select a Leave Request to Delete", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "About to delete")
                Exit Sub
            End If
            ' The status is the one read from the grid at click time, not one read again from the
            ' database.
            If wl_Status <> eSysChild.Submitted Then
                MsgBox("Only a submitted Leave Request can be deleted", MsgBoxStyle.Critical, "TimeTracker")
                Exit Sub
            End If
            If MessageBox.Show("Are you sure you want to Delete this Leave Request ?", "About to Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' The WHERE repeats the employee and the Submitted status. A request that belongs
                ' to someone else, or that was decided after the grid was filled, is therefore
                ' left in place.
                clsDataStore.Access.DeleteStatement("DELETE FROM RequestLeave WHERE rlID = @p0 AND empID = @p1 AND rlStatus_syscID = @p2", wl_RlID, gl_EmpID, CLng(eSysChild.Submitted))
                ' Clearing before refilling resets wl_RlID and wl_Status, so the removed row
                ' cannot stay selected.
                wp_Clear()
                wp_Fill()
                MsgBox("Data Deleted Succesfully", MsgBoxStyle.Information, "TimeTracker")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Edit() Implements IMaster.wp_Edit
    End Sub

    ''' <summary>
    ''' 3 lists the employee's own requests, 38 those of the employees on the projects they manage,
    ''' 48 those of the employees reporting to them and 21 every request.
    ''' </summary>
    Private Sub wp_Fill() Implements IMaster.wp_Fill
        Dim ls_Sql As String
        Try
            ls_Sql = "SELECT RequestLeave.rlID, RequestLeave.rlStatus_syscID, Employee.empName AS [Employee], Leave.lvName AS [Leave], " & _
                     "RequestLeave.rlAppliedDate AS [Applied Date], RequestLeave.rlFromDate AS [From Date], RequestLeave.rlToDate AS [To Date], " & _
                     ClsFieldParser.datediffformat(ClsFieldParser.DateInterval.day, "rlFromDate", "rlToDate") & " + 1 AS [Days], h.syscName AS [Half Day], " & _
                     "RequestLeave.rlNotes AS [Notes], sysChild.syscName AS [Status], RequestLeave.rlStatusReason AS [Status Reason] " & _
                     "FROM (((RequestLeave LEFT JOIN Employee ON RequestLeave.empID = Employee.empID) " & _
                     "LEFT JOIN Leave ON RequestLeave.lvID = Leave.lvID) " & _
                     "LEFT JOIN sysChild ON RequestLeave.rlStatus_syscID = sysChild.syscID) " & _
                     "LEFT JOIN sysChild AS h ON RequestLeave.rlType_syscID = h.syscID "
            ' A module not matched here, including the organization one, adds no WHERE clause, so
            ' every request is listed.
            Select Case wl_ModID
                Case eModules.My_Leave_Request
                    ls_Sql &= "WHERE RequestLeave.empID = @p0 "
                Case eModules.ProjectManager_Leave_Details
                    ' The subquery gathers the employees assigned to any project whose
                    ' Project.empID is the signed-in employee.
                    ls_Sql &= "WHERE RequestLeave.empID IN (SELECT EmployeeProject.empID FROM EmployeeProject INNER JOIN Project ON EmployeeProject.pmID = Project.PMID WHERE Project.empID = @p0) "
                Case eModules.ReportingManaer_Leave_Details
                    ' This filters on the joined Employee row. A request whose employee is missing
                    ' from Employee is therefore not listed.
                    ls_Sql &= "WHERE Employee.empReportingMngr_empID = @p0 "
            End Select
            ' Every variant uses at most @p0, which is always gl_EmpID; the unfiltered query
            ' simply does not use it. The latest From Date comes first.
            grdReqLeave.DataSource = clsDataStore.Access.FillStatement(ls_Sql & "ORDER BY RequestLeave.rlFromDate DESC", gl_EmpID)
            ' The id and status columns stay in the grid but are hidden, so grdReqLeave_CellClick
            ' can still read them by name.
            grdReqLeave.Columns("rlID").Visible = False
            grdReqLeave.Columns("rlStatus_syscID").Visible = False
            ' The Employee column is hidden in the My view, since every row there belongs to the
            ' signed-in employee.
            grdReqLeave.Columns("Employee").Visible = (wl_ModID <> eModules.My_Leave_Request)
            grdReqLeave.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Retrieve() Implements IMaster.wp_Retrieve
    End Sub

    ''' <summary>
    ''' The employee's leave per type: the days given in EmployeeLeave (Total), the days taken
    ''' (timesheet days of approved requests and leave entered in the timesheet), the days of
    ''' requests still waiting (Pending) and what is left (Outstanding). A half day counts 0.5.
    ''' </summary>
    Friend Shared Function wf_LeaveBalance(ByVal EmpID As Long) As DataTable
        ' Only leave types with an EmployeeLeave row for the employee are listed. The Taken,
        ' Pending and Outstanding values the query returns are overwritten for each row in the
        ' loop below.
        Dim ldt_Balance As DataTable
        ldt_Balance = clsDataStore.Access.FillStatement("SELECT EmployeeLeave.lvID, Leave.lvName AS [Leave], EmployeeLeave.elvDays AS [Total], 0.5 AS [Taken], 0.5 AS [Pending], 0.5 AS [Outstanding] " & _
                      "FROM EmployeeLeave LEFT JOIN Leave ON EmployeeLeave.lvID = Leave.lvID WHERE EmployeeLeave.empID = @p0 ORDER BY Leave.lvName", EmpID)
        For Each ldr_Row As DataRow In ldt_Balance.Rows
            ' Taken joins two sources with UNION ALL: timesheet days linked to a request of this
            ' type, with the request's type, and timesheet days entered with this leave directly,
            ' with their own type. Each row passes tmDate as both its from and to date, so it
            ' counts 1, or 0.5 for a half day. For example, three full linked days and one direct
            ' half day give 3.5.
            ldr_Row("Taken") = wf_Days(clsDataStore.Access.FillStatement("SELECT Timesheet.tmDate, Timesheet.tmDate, RequestLeave.rlType_syscID FROM Timesheet INNER JOIN RequestLeave ON Timesheet.rlID = RequestLeave.rlID " & _
                               "WHERE Timesheet.empID = @p0 AND RequestLeave.lvID = @p1 UNION ALL SELECT tmDate, tmDate, lvType_syscID FROM Timesheet WHERE empID = @p0 AND lvID = @p1", EmpID, ldr_Row("lvID")))
            ' Pending counts the whole date range of each Submitted request of this type, or 0.5
            ' for a half-day request.
            ldr_Row("Pending") = wf_Days(clsDataStore.Access.FillStatement("SELECT rlFromDate, rlToDate, rlType_syscID FROM RequestLeave WHERE empID = @p0 AND lvID = @p1 AND rlStatus_syscID = @p2", EmpID, ldr_Row("lvID"), CLng(eSysChild.Submitted)))
            ' A null Total counts as 0. For example, Total 10, Taken 3.5 and Pending 2 give 4.5.
            ' The result is not floored, so it can go below zero.
            ldr_Row("Outstanding") = IIf(IsDBNull(ldr_Row("Total")), 0, ldr_Row("Total")) - ldr_Row("Taken") - ldr_Row("Pending")
        Next
        Return ldt_Balance
    End Function

    ''' <summary>
    ''' Adds up rows of (from date, to date, leave type): each date counts 1, a half day 0.5.
    ''' </summary>
    Private Shared Function wf_Days(ByVal Rows As DataTable) As Double
        ' The result starts at 0, so an empty table gives 0. Column 0 is the from date, column 1
        ' the to date and column 2 the type; a null type counts as full days.
        For Each ldr_Row As DataRow In Rows.Rows
            ' AndAlso keeps a DBNull type from ever being compared with HalfDay.
            If Not IsDBNull(ldr_Row(2)) AndAlso ldr_Row(2) = eSysChild.HalfDay Then
                wf_Days += 0.5
            Else
                ' Both ends count. A request from the 3rd to the 5th adds 3, and a timesheet row
                ' with equal dates adds 1.
                wf_Days += DateDiff(DateInterval.Day, CDate(ldr_Row(0)), CDate(ldr_Row(1))) + 1
            End If
        Next
    End Function
#End Region

#Region "Form Event Rutines"
    Private Sub frmRequestLeave_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            Select Case wl_ModID
                Case eModules.My_Leave_Request
                    tsptitle.Text = "My" & vbCrLf & "Leave Request"
                    ' Only types the employee holds in EmployeeLeave are offered, so wf_Isvalid
                    ' normally finds a balance row for the selected type.
                    cboLeave.DataSource = clsDataStore.Access.FillStatement("SELECT Leave.lvID, Leave.lvName FROM EmployeeLeave INNER JOIN Leave ON EmployeeLeave.lvID = Leave.lvID WHERE EmployeeLeave.empID = @p0 ORDER BY Leave.lvName", gl_EmpID)
                    cboLeave.DisplayMember = "lvName"
                    cboLeave.ValueMember = "lvID"
                    ' wp_Clear also selects the first leave type and applies the module rights.
                    wp_Clear()
                Case Else
                    ' The other menus only list the requests.
                    tsptitle.Text = IIf(wl_ModID = eModules.ProjectManager_Leave_Details, "Project Manager", IIf(wl_ModID = eModules.ReportingManaer_Leave_Details, "Reporting Manager", "Organization")) & vbCrLf & "Leave Details"
                    ' The first six toolbar items are hidden, which includes items 0, 2 and 4 that
                    ' wp_CheckRightsOnLoad enables. This leaves the list read-only.
                    For li_Item As Integer = 0 To 5
                        tsRequestLeave.Items(li_Item).Visible = False
                    Next
                    pnlRequest.Visible = False
                    ' The grid is stretched down to where the hidden request panel ended, so it
                    ' takes up that space.
                    grdReqLeave.Height = pnlRequest.Bottom - grdReqLeave.Top
            End Select
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            ' Any previous grid highlight is dropped too, matching the wl_RlID = 0 that wp_Clear
            ' set.
            wp_Clear()
            grdReqLeave.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' A request is saved only after validation. Clearing and refilling then shows the new
            ' row and resets the selection.
            If wf_Isvalid() Then
                wp_Add()
                wp_Clear()
                wp_Fill()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            wp_Delete()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub grdReqLeave_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdReqLeave.CellClick
        Try
            ' A header click has a RowIndex of -1 and is ignored, so the header never becomes the
            ' selected request.
            If grdReqLeave.RowCount > 0 And e.RowIndex >= 0 Then
                ' The values come from the hidden rlID and rlStatus_syscID columns that wp_Fill
                ' keeps in the grid.
                wl_RlID = grdReqLeave.Item("rlID", e.RowIndex).Value
                wl_Status = grdReqLeave.Item("rlStatus_syscID", e.RowIndex).Value
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' A half day is one date, so the To Date follows the From Date.
    ''' </summary>
    Private Sub chkHalfDay_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkHalfDay.CheckedChanged, dtpFromDate.ValueChanged
        Try
            ' This handler also runs on dtpFromDate.ValueChanged, so moving the From Date while
            ' Half Day is ticked drags the To Date with it.
            If chkHalfDay.Checked Then dtpToDate.Value = dtpFromDate.Value
            ' The To Date is locked while Half Day is ticked, so the request always covers a
            ' single date.
            dtpToDate.Enabled = Not chkHalfDay.Checked
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_CheckRightsOnLoad()
        Try
            ' When gl_ProfileID is -1, no rights check is made, and the toolbar items keep
            ' whatever enabled state they already have.
            If gl_ProfileID = -1 Then
                Exit Sub
            End If
            modLogin.gp_CheckModuleRights(wl_ModID, wb_Add, wb_Modify, wb_Delete)
            ' Items 0 and 2 follow the add right and item 4 the delete right, using the flags as
            ' they stand after the call.
            tsRequestLeave.Items(0).Enabled = wb_Add
            tsRequestLeave.Items(2).Enabled = wb_Add
            tsRequestLeave.Items(4).Enabled = wb_Delete
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Public Sub New()
        InitializeComponent()
        ' The renderer is assigned after InitializeComponent, because the strip is only created by
        ' that call.
        tsRequestLeave.Renderer = New ClsToolbarRenderer
    End Sub
#End Region

End Class
