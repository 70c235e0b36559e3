' Holds the employee form's button, dialog, date picker and grid layout handlers. Each handler
' wraps its work in Try/Catch and reports any exception in a critical message box, so no error
' leaves the handler. Lookup maintenance forms for parameters, profile rights and holidays open as
' MDI children of ow_Main. Shared form variables keep each of them to one instance, and the
' matching refresh buttons requery the lookup tables into their combo boxes. Adhoc employee and
' leave rows are edited in modal dialogs that are handed the form's DataTables, and deletes go
' through wp_ helper routines. wp_CheckCanDeleted gathers reference counts before an employee is
' deleted, and wp_AddTableStyles sets column visibility, captions and widths once the grids
' already have columns.
Option Explicit On

Partial Public Class frmEmployee
    Inherits System.Windows.Forms.Form
    Implements ITransaction

#Region "       Adhoc Employee  "
    ''' <summary>
    ''' Opens the adhoc employee dialog modally for a new entry. StaticID is 0 here, where the leave
    ''' edit handler passes a grid row's id, and the dialog is given odt_AhcEmp, the form's adhoc
    ''' employee table.
    ''' </summary>
    Private Sub btnAdEmpAdd_Click(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) Handles btnAdEmpAdd.Click
        ' The dialog is created before Try so that Finally can dispose it on every path, because a
        ' form shown with ShowDialog is not disposed when it closes.
        Dim wof_Ahcemp As frmTeamMember = New frmTeamMember
        Try
            wof_Ahcemp.StaticID = 0
            wof_Ahcemp.odt_TeamMembers = odt_AhcEmp
            wof_Ahcemp.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            wof_Ahcemp.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The work is done in wp_DeleteAhcEmployee; this handler only turns an exception from it into
    ''' a message box.
    ''' </summary>
    Private Sub btnAdEmpDelete_Click(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) Handles btnAdEmpDelete.Click
        Try
            wp_DeleteAhcEmployee()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Clearing the shared objfrmEmployee reference means an IsNothing check, like the ones below
    ''' for the other child forms, sees Nothing next time and builds a new instance instead of
    ''' focusing a closed one.
    ''' </summary>
    Private Sub frmEmployee_Closing(ByVal sender As Object, _
                                        ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            objfrmEmployee = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' wp_Search does the work; any exception is reported rather than propagated.
    ''' </summary>
    Private Sub btnSearch_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            wp_Search()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the employee grid through wp_FillGridEmployee rather than wp_Search.
    ''' </summary>
    Private Sub btnShowAll_Click(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) Handles btnShowAll.Click
        Try
            wp_FillGridEmployee()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub


    ''' <summary>
    ''' Keeps the parameter form to one instance. If objfrmParameter is still set, the open window
    ''' only gets focus; otherwise a new MDI child is created under ow_Main.
    ''' </summary>
    Private Sub btnEmployee_Click(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) Handles btnEmployee.Click
        Try
            If IsNothing(objfrmParameter) Then
                objfrmParameter = New frmParameter()
                objfrmParameter.MdiParent = ow_Main
                objfrmParameter.Show()

                ' This is set after Show, so the form's Load handler has already run, and only on
                ' first open. An already open parameter form keeps whatever type it currently
                ' shows.
                objfrmParameter.cboType.SelectedValue = eUserParent.Designation
                objfrmParameter.txtParaName.Focus()
            Else
                objfrmParameter.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As System.Object, _
                                     ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            ' Lists active usrChild rows with parent id 3, sorted by name. The true literal comes
            ' from ClsValueParser.BooleanValue and is concatenated into the SQL text.
            Dim ws_Command As String = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID = 3  AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & " ORDER BY usrcName"
            cboDesignation.DataSource = clsDataStore.Access.FillStatement(ws_Command)
            cboDesignation.DisplayMember = "usrcName"
            cboDesignation.ValueMember = "usrcID"
            ' Binding a DataSource selects the first row, so the index is reset to -1 to leave the
            ' combo blank until the user chooses. The count guard skips this when the query
            ' returns nothing.
            If cboDesignation.Items.Count > 0 Then cboDesignation.SelectedIndex = -1
            cboDesignation.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub


    ''' <summary>
    ''' Same single-instance pattern as the parameter form, using objfrmProfileRights, with nothing
    ''' preset after Show.
    ''' </summary>
    Private Sub btnProfile_Click(ByVal sender As System.Object, _
                                       ByVal e As System.EventArgs) Handles btnProfile.Click
        Try
            If IsNothing(objfrmProfileRights) Then
                objfrmProfileRights = New frmProfileRights()
                objfrmProfileRights.MdiParent = ow_Main
                objfrmProfileRights.Show()

            Else
                objfrmProfileRights.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnRefreshPro_Click(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) Handles btnRefreshPro.Click
        Try
            ' The query has no runtime parts, so it is a constant, and it returns every profile
            ' with no active filter.
            Const ws_Command As String = "SELECT profID,profName FROM Profile ORDER BY profName"
            cboProfile.DataSource = clsDataStore.Access.FillStatement(ws_Command)
            cboProfile.DisplayMember = "profName"
            cboProfile.ValueMember = "profID"
            If cboProfile.Items.Count > 0 Then cboProfile.SelectedIndex = -1
            cboProfile.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Shares objfrmParameter with the designation button. If that button already opened the form,
    ''' this click only focuses it and LeavingReason is not selected.
    ''' </summary>
    Private Sub btnLReason_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles btnLReason.Click
        Try
            If IsNothing(objfrmParameter) Then
                objfrmParameter = New frmParameter()
                objfrmParameter.MdiParent = ow_Main
                objfrmParameter.Show()

                objfrmParameter.cboType.SelectedValue = eUserParent.LeavingReason
                objfrmParameter.txtParaName.Focus()
            Else
                objfrmParameter.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnResfresh_Click(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) Handles btnResfresh.Click
        Try
            ' Same refresh pattern as the designation list, but filtered on parent id 2 and bound
            ' to the leaving reason combo.
            Dim ws_Command As String = "SELECT usrcID,usrcName FROM usrChild WHERE usrpID = 2  AND usrcIsActive = " & ClsValueParser.BooleanValue(True) & " ORDER BY usrcName"
            cboLeavingReason.DataSource = clsDataStore.Access.FillStatement(ws_Command)
            cboLeavingReason.DisplayMember = "usrcName"
            cboLeavingReason.ValueMember = "usrcID"
            If cboLeavingReason.Items.Count > 0 Then cboLeavingReason.SelectedIndex = -1
            cboLeavingReason.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#Region "       Employee Leave  "

    ''' <summary>
    ''' Opens the leave dialog for a new record, with StaticID 0 and odt_EmpLeave passed as Leaves.
    ''' Finally disposes the modal form.
    ''' </summary>
    Private Sub btnLeaveAdd_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles btnLeaveAdd.Click
        Dim wof_emplv As frmEmployeeLeave = New frmEmployeeLeave
        Try
            wof_emplv.StaticID = 0
            wof_emplv.Leaves = odt_EmpLeave
            wof_emplv.ShowDialog()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            wof_emplv.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The dialog is created even when there is nothing to edit, so Finally disposes it on that
    ''' path too.
    ''' </summary>
    Private Sub btnLeaveEdit_Click(ByVal sender As System.Object, _
                                    ByVal e As System.EventArgs) Handles btnLeaveEdit.Click
        Dim wof_emplv As frmEmployeeLeave = New frmEmployeeLeave
        Try
            ' With no rows there is no current row to read, so the user is told to select one
            ' instead.
            If grdLeave.RowCount > 0 Then
                ' The id comes from the current row's EmpLvStaticID column, which
                ' wp_AddTableStyles hides but leaves in place. A value that cannot convert to Long
                ' throws and is reported by the Catch.
                wof_emplv.StaticID = CType(grdLeave.CurrentRow.Cells("EmpLvStaticID").Value, Long)
                wof_emplv.Leaves = odt_EmpLeave
                wof_emplv.ShowDialog()
            Else
                MsgBox(" Please select a record to edit.", MsgBoxStyle.Exclamation, "TimeTracker")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            wof_emplv.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' The work is done in wp_DeleteEmpLeave; exceptions from it end up in the message box.
    ''' </summary>
    Private Sub btnLeaveDelete_Click(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) Handles btnLeaveDelete.Click
        Try
            wp_DeleteEmpLeave()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

#Region "       For Holidays   "

    ''' <summary>
    ''' The wait cursor is restored after the Try block rather than inside it. Because Catch
    ''' swallows the exception, the restoring line is reached whether or not opening the holiday
    ''' form fails.
    ''' </summary>
    Private Sub btnAddHoliday_Click(ByVal sender As System.Object, _
                                        ByVal e As System.EventArgs) Handles btnAddHoliday.Click
        Cursor = Cursors.WaitCursor
        Try
            If IsNothing(objfrmHoliday) Then
                objfrmHoliday = New frmHoliday()
                objfrmHoliday.MdiParent = ow_Main
                objfrmHoliday.Show()

            Else
                objfrmHoliday.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnRefreshHoliday_Click(ByVal sender As System.Object, _
                                            ByVal e As System.EventArgs) Handles btnRefreshHoliday.Click
        Cursor = Cursors.WaitCursor
        Try
            ' Only active holidays are loaded, and with no ORDER BY they come back in whatever
            ' order the database returns them.
            Dim ws_Command As String = "SELECT hlID,hlName FROM Holiday WHERE hlIsActive = " & ClsValueParser.BooleanValue(True)
            cboHldLst.DataSource = clsDataStore.Access.FillStatement(ws_Command)
            cboHldLst.DisplayMember = "hlName"
            cboHldLst.ValueMember = "hlID"
            If cboHldLst.Items.Count > 0 Then cboHldLst.SelectedIndex = -1
            ' Focus moves to the refreshed combo so the user can pick straight away.
            cboHldLst.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub


    ''' <summary>
    ''' Clearing the selection when the form loses focus leaves no employee row highlighted while
    ''' another window is active.
    ''' </summary>
    Private Sub frmEmployee_LostFocus(ByVal sender As Object, _
                                        ByVal e As System.EventArgs) Handles Me.LostFocus
        Try
            grdEmployee.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region


#Region "  Date Picker      "

    Private Sub dtpLeaveDate_ValueChanged(ByVal sender As System.Object, _
                                         ByVal e As System.EventArgs) Handles dtpLeaveDate.ValueChanged
        Try
            ' The leaving reason is enabled only while the date picker's check box is ticked.
            ' Unticking it also blanks the chosen reason, so no reason stays selected without a
            ' leaving date.
            If dtpLeaveDate.Checked Then
                cboLeavingReason.Enabled = True
            Else
                cboLeavingReason.Enabled = False
                If cboLeavingReason.Items.Count > 0 Then cboLeavingReason.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

#End Region

    ''' <summary>
    ''' Builds ten COUNT queries for the employee in wl_EmpID, one per table that carries an empID
    ''' column, and returns whatever clsDataStore.Access.CanDeleteStatements decides for the whole
    ''' set. If anything throws, a message captioned with the method name is shown and execution
    ''' falls off the end of the function, which in VB returns False.
    ''' </summary>
    Private Function wp_CheckCanDeleted() As Boolean
        Dim ws_SQLCollection As New Collection
        Try
            ' wl_EmpID is numeric, so it is concatenated unquoted through CStr. With wl_EmpID = 42
            ' the first query reads SELECT COUNT(1) FROM Project WHERE empID = 42.
            ws_SQLCollection.Add("SELECT COUNT(1) FROM Project WHERE empID  = " + CStr(wl_EmpID))
            ws_SQLCollection.Add("SELECT COUNT(1) FROM AdhocEmployee WHERE empID  = " + CStr(wl_EmpID))
            ws_SQLCollection.Add("SELECT COUNT(1) FROM AdhocProjectEmployee WHERE empID = " + CStr(wl_EmpID))
            ws_SQLCollection.Add("SELECT COUNT(1) FROM EmployeeTask WHERE empID  = " + CStr(wl_EmpID))
            ws_SQLCollection.Add("SELECT COUNT(1) FROM EmployeeProject WHERE empID = " + CStr(wl_EmpID))
            ws_SQLCollection.Add("SELECT COUNT(1) FROM TimeSheet WHERE empID  = " + CStr(wl_EmpID))
            ws_SQLCollection.Add("SELECT COUNT(1) FROM Expense WHERE empID = " + CStr(wl_EmpID))
            ws_SQLCollection.Add("SELECT COUNT(1) FROM RequestLeave WHERE empID = " + CStr(wl_EmpID))
            ws_SQLCollection.Add("SELECT COUNT(1) FROM SubmitExpense WHERE empID = " + CStr(wl_EmpID))
            ws_SQLCollection.Add("SELECT COUNT(1) FROM SubmitTimesheet WHERE empID = " + CStr(wl_EmpID))
            ' The If/Else passes the Boolean straight through, so the result matches
            ' CanDeleteStatements exactly.
            If clsDataStore.Access.CanDeleteStatements(ws_SQLCollection) Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, " wp_CheckCanDelete() ")
        End Try
    End Function

    ''' <summary>
    ''' Must run after every grid listed here has its columns. Indexing a missing column throws, the
    ''' Catch shows one message, and every grid after the failing one keeps its default layout. The
    ''' first four grids are styled by column position, so their layout depends on the column order
    ''' of their data sources; the last three use column names instead.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        Try
            ' Each grid gets its own bold Tahoma 9 point header font.
            Me.grdEmployee.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With Me.grdEmployee
                ' Column 0 is hidden. The four visible columns default to widths 145, 198, 108 and
                ' 100, which add up to 551.
                .Columns(0).Visible = False
                .Columns(1).HeaderText = "Name"
                .Columns(1).Width = 145
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(2).HeaderText = "Address"
                .Columns(2).Width = 198
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(3).HeaderText = "Mobile No"
                .Columns(3).Width = 108
                .Columns(3).Resizable = DataGridViewTriState.False
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(4).HeaderText = "Email ID"
                .Columns(4).Width = 100
                .Columns(4).Resizable = DataGridViewTriState.False
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft


                ' Editions 1 and 8 share one layout: mobile and email are hidden, and name and
                ' address widen to 251 and 300. That adds up to 551, the same total as the default
                ' four columns, so the grid's overall width is unchanged. Any other edition keeps
                ' the default layout.
                Select Case lg_Edition
                    Case 1
                        .Columns(1).Width = 251
                        .Columns(2).Width = 300
                        .Columns(3).Visible = False
                        .Columns(4).Visible = False
                    Case 8
                        .Columns(1).Width = 251
                        .Columns(2).Width = 300
                        .Columns(3).Visible = False
                        .Columns(4).Visible = False
                End Select


            End With


            Me.grdEmpProject.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With Me.grdEmpProject
                ' Columns 0 to 3 and 5 are hidden, so column 4 is the only visible column, 650
                ' wide and neither editable nor resizable.
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).Visible = False
                .Columns(3).Visible = False
                .Columns(4).HeaderText = "Project"
                .Columns(4).Width = 650
                .Columns(4).Resizable = DataGridViewTriState.False
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(5).Visible = False
            End With

            Me.grdEmpTask.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            ' Same layout as the project grid, with only column 4 visible but widened to 1050.
            With Me.grdEmpTask
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).Visible = False
                .Columns(3).Visible = False
                .Columns(4).HeaderText = "Task"
                .Columns(4).Width = 1050
                .Columns(4).Resizable = DataGridViewTriState.False
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(5).Visible = False
            End With


            Me.grdAdProject.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            ' Again only column 4 is shown, here 550 wide under the Adhoc Project Name caption.
            With Me.grdAdProject
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).Visible = False
                .Columns(3).Visible = False
                .Columns(4).HeaderText = "Adhoc Project Name"
                .Columns(4).Width = 550
                .Columns(4).Resizable = DataGridViewTriState.False
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(5).Visible = False
            End With


            Me.grdAEmployee.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With Me.grdAEmployee
                ' From here on, columns are addressed by name, so these names must match the bound
                ' table's column names exactly, whatever their order.
                .Columns("AhEmpStaticID").Visible = False
                .Columns("AhEmpID").Visible = False
                .Columns("AhEpReportingTo_EmpID").Visible = False
                .Columns("EmpID").Visible = False
                .Columns("EmpName").HeaderText = "Adhoc Employee Name"
                .Columns("EmpName").Width = 208
                .Columns("EmpName").Resizable = DataGridViewTriState.False
                .Columns("EmpName").ReadOnly = True
                .Columns("EmpName").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                ' IsDeleted stays in the table but is hidden, so it can be read without being
                ' shown.
                .Columns("IsDeleted").Visible = False
            End With

            Me.grdLeave.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With Me.grdLeave
                ' EmpLvStaticID is hidden but still present, because btnLeaveEdit reads it from
                ' the current row.
                .Columns("EmpLvStaticID").Visible = False
                .Columns("elvID").Visible = False
                .Columns("empID").Visible = False
                .Columns("lvID").Visible = False
                .Columns("lvName").HeaderText = "Leave Name"
                .Columns("lvName").Width = 500
                .Columns("lvName").Resizable = DataGridViewTriState.False
                .Columns("lvName").ReadOnly = True
                .Columns("lvName").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                ' The two visible leave columns are 500 and 200 wide, 700 in all. Both are
                ' read-only, so edits go through the leave dialog.
                .Columns("elvDays").HeaderText = "No of Days"
                .Columns("elvDays").Width = 200
                .Columns("elvDays").Resizable = DataGridViewTriState.False
                .Columns("elvDays").ReadOnly = True
                .Columns("elvDays").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns("IsDeleted").Visible = False
            End With

            Me.grdPMOf.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With Me.grdPMOf
                ' PMID is hidden, leaving PMName as the only column shown, at 350 wide.
                .Columns("PMID").Visible = False
                .Columns("PMName").HeaderText = "Project"
                .Columns("PMName").Width = 350
                .Columns("PMName").Resizable = DataGridViewTriState.False
                .Columns("PMName").ReadOnly = True
                .Columns("PMName").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With


        Catch ex As Exception
            ' A failure partway through leaves the grids before it styled and the ones after it
            ' untouched, with only this message to show it.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

End Class
