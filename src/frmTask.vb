' Maintains task records and the employees linked to them. A grid lists the tasks, and clicking
' one loads it into the edit fields together with its linked employees. Saving inserts or updates
' the task and its EmployeeTask rows inside one transaction. Two pieces of state tie the methods
' together: wl_TaskID, where 0 means a new task, and odt_TeamMembers, an in-memory member list
' whose IsDeleted and tsID values decide what each save writes. frmTask_Load must build that table
' before the grids are styled, and the toolbar items are switched on or off from the module
' rights.
Imports System.Data.OleDb


''' <summary>
''' The members marked Implements (wf_Isvalid, wp_Add, wp_Clear, wp_Delete, wp_Edit, wp_Fill,
''' wp_Retrieve) carry the form's ITransaction contract; the other wp_ routines are helpers for
''' them.
''' </summary>
Public Class frmTask : Implements ITransaction
    ''' <summary>
    ''' Employees linked to the task on screen. The table is bound to grdTEmployee, and
    ''' frmTeamMember receives this same object. Removed rows are only flagged IsDeleted, so wp_Edit
    ''' can still issue the DELETE for them.
    ''' </summary>
    Private odt_TeamMembers As DataTable
    ''' <summary>
    ''' tsID of the task loaded in the form. 0 means a new task: wp_save then inserts instead of
    ''' updating, and wp_Delete refuses to run.
    ''' </summary>
    Private wl_TaskID As Long
    ''' <summary>
    ''' These three flags are passed to modLogin.gp_CheckModuleRights in wp_CheckRightsOnLoad and
    ''' then read to enable or disable toolbar items.
    ''' </summary>
    Private wb_Add As Boolean
    Private wb_Modify As Boolean
    Private wb_Delete As Boolean
    ''' <summary>
    ''' Point inside grpSearch where the left button went down, so that dragging keeps that spot
    ''' under the cursor.
    ''' </summary>
    Private Offset As Point

    ''' <summary>
    ''' Puts the form back into new-task mode and deselects the grid row, so nothing looks loaded.
    ''' </summary>
    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            wp_Clear()
            grdTask.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            wp_save()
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
    ''' <summary>
    ''' The only rule checked is a task name that is not blank after trimming; spaces alone count as
    ''' blank.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Try
            wf_Isvalid = True

            If Trim(txtTask.Text) = "" Then
                wf_Isvalid = False
                epTask.SetError(txtTask, "Please enter Task Name")
                txtTask.Focus()
                ' Switches to the General tab so the focused box and its error icon are visible
                ' even if another tab was open.
                utcTask.Tabs("General").Selected = True

            Else
                epTask.SetError(txtTask, "")
            End If

            If wf_Isvalid = False Then
                Exit Function
            End If

            wf_Isvalid = True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Function
    ''' <summary>
    ''' Inserts the Task row and then one EmployeeTask row per remaining team member, all in one
    ''' transaction. The value InsertStatement returns for the Task insert becomes wl_TaskID and the
    ''' tsID of every link row.
    ''' </summary>
    Private Sub wp_Add() Implements ITransaction.wp_Add
        Dim lt_Trans As New clsDataStore.Access.Transaction
        Dim ls_Task As String
        Dim ls_Desc As String
        Dim ls_Notes As String
        Dim row As DataRow
        Dim tsEID As Long
        Try

            ' Each text value has its single quotes doubled so it fits inside a quoted SQL
            ' literal, and is then trimmed; for example "O'Brien " becomes "O''Brien".
            If txtTask.Text = "" Then
                ls_Task = ""
            Else
                ls_Task = Trim(txtTask.Text.Replace("'", "''"))
            End If

            If txtDescription.Text = "" Then
                ls_Desc = ""
            Else
                ls_Desc = Trim(txtDescription.Text.Replace("'", "''"))
            End If

            If txtNotes.Text = "" Then
                ls_Notes = ""
            Else
                ls_Notes = Trim(txtNotes.Text.Replace("'", "''"))
            End If

            lt_Trans.BeginTransaction()
            ' Concatenating a CheckState gives its numeric value, so a checked box is stored as
            ' '1' and an unchecked one as '0'.
            wl_TaskID = lt_Trans.InsertStatement("INSERT INTO Task(tsName,tsDescription,tsIsActive,tsFwdCapture,tsIncludeInWrkHrs,tsNotes) " & _
                                                 "VALUES('" & ls_Task & "','" & ls_Desc & "','" & chkIsActive.CheckState & "', '" & chkForwardCapture.CheckState & "','" & chkIIWH.CheckState & "','" & ls_Notes & "')")

            ' Rows flagged IsDeleted were added and removed again before this save, so no link is
            ' written for them.
            For Each row In odt_TeamMembers.Rows
                If row("IsDeleted") = False Then
                    tsEID = lt_Trans.InsertStatement(" INSERT INTO EmployeeTask(tsID,empID)" & _
                                    "VALUES('" & wl_TaskID & "','" & row("empID") & "')")


                End If
            Next row
            lt_Trans.CommitTransaction()
            MsgBox("Record saved!", MsgBoxStyle.Information, "TimeTracker")

        Catch ex As Exception
            ' Undoes the Task insert together with any link rows already written.
            lt_Trans.RollbackTransaction()
            ' Resetting the id keeps the form in new-task mode, so another Save inserts again
            ' instead of updating a row that was rolled back.
            wl_TaskID = 0
            ' Passes the failure on so wp_save skips clearing the form and the user keeps the
            ' entered data.
            Throw
        Finally
            ls_Task = Nothing
            ls_Desc = Nothing
        End Try
    End Sub

    Private Sub wp_Clear() Implements ITransaction.wp_Clear
        Try
            ' A loaded task has a nonzero id; the default member list is only rebuilt when the
            ' form was not showing one.
            If wl_TaskID = 0 Then
                wp_CheckTeamMember()
            End If
            odt_TeamMembers.Clear()
            ' Nothing assigned to a Long gives 0, so the next save takes the insert path.
            wl_TaskID = Nothing
            txtTask.Text = ""
            txtDescription.Text = ""
            epTask.SetError(txtTask, "")
            epTask.SetError(grdTEmployee, "")
            lbltsk.Text = ""
            txtNotes.Text = ""
            ' Defaults for a new task: active and included in working hours are checked, forward
            ' capture is not.
            chkIsActive.CheckState = CheckState.Checked
            chkForwardCapture.CheckState = CheckState.Unchecked
            chkIIWH.CheckState = CheckState.Checked
            txtTask.Focus()
            ' Re-applies the load-time rights, because wp_CheckRightsOnGridClick may have changed
            ' toolbar item 2 for the task that was shown.
            wp_CheckRightsOnLoad()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Deletes the loaded task after a confirmation, but only when nothing references it. If the
    ''' reference check fails, the transaction is rolled back and nothing is removed.
    ''' </summary>
    Private Sub wp_Delete() Implements ITransaction.wp_Delete
        If wl_TaskID = 0 Then
            MsgBox("Please select the Task to Delete", MsgBoxStyle.Exclamation, "About to Delete")
            Exit Sub
        End If

        If (MessageBox.Show("Are you sure you want to Delete this Task ?", "About to Delete", _
                                   MessageBoxButtons.YesNo, MessageBoxIcon.Question) = DialogResult.Yes) Then
            Dim lt_Trans As New clsDataStore.Access.Transaction
            Try
                lt_Trans.BeginTransaction()
                If wp_CheckCanDeleted() Then
                    ' Link rows go first, so no EmployeeTask row is left pointing at a removed
                    ' task.
                    lt_Trans.DeleteStatement("DELETE FROM EmployeeTask WHERE tsID=" & wl_TaskID)
                    lt_Trans.DeleteStatement("DELETE FROM Task WHERE tsID = " & wl_TaskID)
                    lt_Trans.CommitTransaction()
                    ' Clear resets wl_TaskID to 0 and Fill reloads the list, so the deleted task
                    ' disappears from both the form and the grid.
                    wp_Clear()
                    wp_Fill()
                    MsgBox("Data Deleted Succesfully", MsgBoxStyle.Information, "TimeTracker")
                Else
                    lt_Trans.RollbackTransaction()
                    MsgBox("Task cannot be deleted " & vbCrLf & "Task already used in TimeSheet or SubTask", MsgBoxStyle.Critical, "TimeTracker")
                End If

            Catch ex As Exception
                lt_Trans.RollbackTransaction()
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            Finally
                lt_Trans = Nothing

            End Try

        Else
            If Me.DialogResult = Windows.Forms.DialogResult.No Then
                Exit Sub
            End If
        End If

    End Sub

    ''' <summary>
    ''' Updates the Task row and then brings EmployeeTask in line with odt_TeamMembers. A row whose
    ''' tsID is greater than 0 came from the database and is deleted or updated by its etID. A row
    ''' still at tsID 0 was added in the form and is inserted, or skipped if it was flagged deleted.
    ''' For example, with wl_TaskID 7, a deleted row (tsID 7, etID 31) deletes etID 31, and a row
    ''' (tsID 0, empID 4) inserts (7, 4).
    ''' </summary>
    Private Sub wp_Edit() Implements ITransaction.wp_Edit
        Dim lt_Trans As New clsDataStore.Access.Transaction
        Dim ls_Task As String
        Dim ls_Desc As String
        Dim ls_Notes As String
        Dim row As DataRow
        Dim tsEID As Long
        Try

            If txtTask.Text = "" Then
                ls_Task = ""
            Else
                ls_Task = Trim(txtTask.Text.Replace("'", "''"))
            End If

            If txtDescription.Text = "" Then
                ls_Desc = ""
            Else
                ls_Desc = Trim(txtDescription.Text.Replace("'", "''"))
            End If

            If txtNotes.Text = "" Then
                ls_Notes = ""
            Else
                ls_Notes = Trim(txtNotes.Text.Replace("'", "''"))
            End If

            lt_Trans.BeginTransaction()
            ' The check states are written as '1' or '0', the same as in wp_Add.
            lt_Trans.UpdateStatement("UPDATE Task SET tsName = '" & ls_Task & "', " & _
                                        "tsDescription = '" & ls_Desc & "', " & _
                                        "tsNotes = '" & ls_Notes & "', " & _
                                        "tsIsActive = '" & chkIsActive.CheckState & "', " & _
                                        "tsFwdCapture = '" & chkForwardCapture.CheckState & "', " & _
                                        "tsIncludeInWrkHrs = '" & chkIIWH.CheckState & "' " & _
                                        "WHERE tsID = " & wl_TaskID)

            For Each row In odt_TeamMembers.Rows
                ' A deleted row whose tsID is still 0 never reached the database, so it falls
                ' through with no statement.
                If row("IsDeleted") = True Then
                    If row("tsID") > 0 Then
                        lt_Trans.DeleteStatement("DELETE FROM EmployeeTask WHERE etID = " & row("etID"))
                    End If
                Else
                    If row("tsID") = 0 Then
                        tsEID = lt_Trans.InsertStatement(" INSERT INTO EmployeeTask(tsID,empID)" & _
                                        "VALUES('" & wl_TaskID & "','" & row("empID") & "')")

                    ElseIf row("tsID") > 0 Then
                        lt_Trans.UpdateStatement(" UPDATE EmployeeTask SET " & _
                                                 "tsID = '" & row("tsID") & "'," & _
                                                 " empID = '" & row("empID") & "'" & _
                                                 " WHERE etID = " & row("etID") & " ")
                    End If
                End If
            Next row
            lt_Trans.CommitTransaction()
            MsgBox("Record Saved!", MsgBoxStyle.Information, "TimeTracker")
        Catch ex As Exception
            ' The id is kept on failure, so a second Save retries the same update.
            lt_Trans.RollbackTransaction()
            Throw
        Finally
            ls_Task = Nothing
            ls_Desc = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Lists every task sorted by name. The three selected columns match the three that
    ''' wp_AddTableStyles formats for grdTask.
    ''' </summary>
    Private Sub wp_Fill() Implements ITransaction.wp_Fill
        Dim ls_SQL As String

        Try
            ls_SQL = "SELECT tsID,tsName,tsDescription FROM Task ORDER BY tsName"
            grdTask.DataSource = clsDataStore.Access.FillStatement(ls_SQL)

            ' Clearing the selection keeps any row from looking loaded while wl_TaskID may still
            ' be 0.
            grdTask.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_SQL = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Loads the task whose id is wl_TaskID into the fields, then reloads its linked employees. A
    ''' null column gives an empty box or an unchecked box. When no row matches, the fields keep
    ''' what wp_Clear left in them.
    ''' </summary>
    Private Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Dim ldt_Retrieve As New DataTable
        Dim ls_sql As String
        Try

            ls_sql = "SELECT * FROM Task WHERE tsID = " & wl_TaskID
            clsDataStore.Access.FillStatement(ls_sql, ldt_Retrieve)
            If ldt_Retrieve.Rows.Count > 0 Then
                If ldt_Retrieve.Rows(0).IsNull("tsName") Then
                    txtTask.Text = ""
                Else
                    txtTask.Text = ldt_Retrieve.Rows(0)("tsName")
                    ' Long names are shortened for the label: a 25-character name shows its first
                    ' 15 characters plus "...", 18 in all. Names of up to 20 characters are shown
                    ' whole.
                    If txtTask.Text.Length > 20 Then
                        lbltsk.Text = Mid(ldt_Retrieve.Rows(0)("tsName"), 1, 15)
                        lbltsk.Text = lbltsk.Text + "..."
                    Else
                        lbltsk.Text = ldt_Retrieve.Rows(0)("tsName")
                    End If
                End If

                If ldt_Retrieve.Rows(0).IsNull("tsDescription") Then
                    txtDescription.Text = ""
                Else
                    txtDescription.Text = ldt_Retrieve.Rows(0)("tsDescription")
                End If
                If ldt_Retrieve.Rows(0).IsNull("tsNotes") Then
                    txtNotes.Text = ""
                Else
                    txtNotes.Text = ldt_Retrieve.Rows(0)("tsNotes")
                End If

                If ldt_Retrieve.Rows(0).IsNull("tsISActive") Then
                    chkIsActive.CheckState = CheckState.Unchecked
                Else
                    ' The stored value is converted to Boolean when it is assigned to Checked. A
                    ' nonzero value checks the box.
                    chkIsActive.Checked = ldt_Retrieve.Rows(0)("tsISActive")
                End If

                If ldt_Retrieve.Rows(0).IsNull("tsFwdCapture") Then
                    chkForwardCapture.CheckState = CheckState.Unchecked
                Else
                    chkForwardCapture.Checked = ldt_Retrieve.Rows(0)("tsFwdCapture")
                End If
                If ldt_Retrieve.Rows(0).IsNull("tsIncludeInWrkHrs") Then
                    chkIIWH.CheckState = CheckState.Unchecked
                Else
                    chkIIWH.Checked = ldt_Retrieve.Rows(0)("tsIncludeInWrkHrs")
                End If
            End If
            ' Emptied first so the previous task's members do not stay in the list. The refill
            ' goes into the same table whose schema wp_DataTable built and that grdTEmployee is
            ' bound to.
            odt_TeamMembers.Clear()
            ls_sql = " SELECT EmployeeTask.tsID,EmployeeTask.etID, EmployeeTask.empID, Employee.empName " & _
                     "FROM EmployeeTask LEFT JOIN Employee ON EmployeeTask.empID = Employee.empID " & _
                     " WHERE tsID = " & wl_TaskID
            clsDataStore.Access.FillStatement(ls_sql, odt_TeamMembers)
            txtTask.Focus()
            txtTask.SelectAll()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ldt_Retrieve = Nothing

            ls_sql = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Works by column position, so it depends on column order. For grdTask the order is tsID,
    ''' tsName, tsDescription, from wp_Fill and wp_search. For grdTEmployee it is the six columns of
    ''' odt_TeamMembers in wp_DataTable order, of which only empName (index 4) is shown.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        Try
            grdTask.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With grdTask
                ' The hidden tsID column is still read by grdTask_CellClick through column 0.
                .Columns(0).Visible = False

                .Columns(1).HeaderText = "Task Name"
                .Columns(1).Width = 450
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Description"
                .Columns(2).Width = 550
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With

            grdTEmployee.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With grdTEmployee
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).Visible = False
                .Columns(3).Visible = False
                .Columns(4).HeaderText = "Employee Name"
                .Columns(4).Width = 235
                .Columns(4).Resizable = DataGridViewTriState.False
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(5).Visible = False
            End With

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Builds the schema of odt_TeamMembers and binds it to grdTEmployee. It must run before
    ''' anything fills or reads the table.
    ''' </summary>
    Private Sub wp_DataTable()
        Try
            odt_TeamMembers = New DataTable
            ' TMStaticId is a form-local key numbered from 1 by auto-increment. It lets
            ' wp_DeleteEmp find a row even when the row has no database etID yet.
            odt_TeamMembers.Columns.Add().ColumnName = "TMStaticId"
            odt_TeamMembers.Columns("TMStaticId").DataType = GetType(Long)
            odt_TeamMembers.PrimaryKey = New DataColumn() {odt_TeamMembers.Columns("TMStaticId")}
            odt_TeamMembers.Columns("TMStaticId").AutoIncrement = True
            odt_TeamMembers.Columns("TMStaticId").AutoIncrementSeed = 1

            odt_TeamMembers.Columns.Add().ColumnName = "tsID"
            odt_TeamMembers.Columns("tsID").DataType = GetType(Long)
            ' tsID 0 is what wp_Edit reads as "not yet in the database".
            odt_TeamMembers.Columns("tsID").DefaultValue = 0

            odt_TeamMembers.Columns.Add().ColumnName = "etID"
            odt_TeamMembers.Columns("etID").DataType = GetType(Long)
            odt_TeamMembers.Columns("etID").DefaultValue = 0

            odt_TeamMembers.Columns.Add().ColumnName = "empID"
            odt_TeamMembers.Columns("empID").DataType = GetType(Long)
            odt_TeamMembers.Columns("empID").DefaultValue = 0

            odt_TeamMembers.Columns.Add().ColumnName = "empName"
            odt_TeamMembers.Columns("empID").DataType = GetType(String)
            odt_TeamMembers.Columns("empID").DefaultValue = ""

            ' Removal only sets this flag, so the row stays available to wp_Edit for deleting its
            ' EmployeeTask record.
            odt_TeamMembers.Columns.Add().ColumnName = "IsDeleted"
            odt_TeamMembers.Columns("IsDeleted").DataType = GetType(Boolean)
            odt_TeamMembers.Columns("IsDeleted").DefaultValue = False

            wp_FillTeamMember()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_FillTeamMember()
        Try
            ' A DataTable bound to a grid shows its DefaultView, so this filter hides flagged rows
            ' while they stay in Rows.
            odt_TeamMembers.DefaultView.RowFilter = "IsDeleted = FALSE"
            grdTEmployee.DataSource = odt_TeamMembers

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Builds two count queries on the tables that can reference the task and returns what
    ''' CanDeleteStatements reports for them. If an exception occurs, the message is shown and the
    ''' function returns False, so the delete is refused.
    ''' </summary>
    Private Function wp_CheckCanDeleted() As Boolean
        Dim coll As New Collection
        Try

            coll.Add("SELECT COUNT(1) FROM TimeSheetdetail WHERE tsID = " & wl_TaskID)
            coll.Add("SELECT COUNT(1) FROM SubTask WHERE tsID = " & wl_TaskID)
            If clsDataStore.Access.CanDeleteStatements(coll) Then
                Return True
            Else
                Return False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, " wp_CheckCanDelete() ")
        End Try
    End Function
    ''' <summary>
    ''' Flags the team member under the current grid row as deleted. The view filter then drops the
    ''' row from grdTEmployee, while the row stays in odt_TeamMembers for wp_Edit.
    ''' </summary>
    Private Sub wp_DeleteEmp()
        Dim ll_staticid As Long
        Dim listAddress As DataRow
        Dim listRecords() As DataRow
        Try

            ' RowCount counts only the rows that pass the IsDeleted filter.
            If grdTEmployee.RowCount = 0 Then
                MsgBox(" Please Select A record To Delete.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            ' Reads the hidden TMStaticId cell of the current row, the key set up by wp_DataTable.
            ll_staticid = grdTEmployee.CurrentRow.Cells("TMStaticId").Value

            odt_TeamMembers.Rows.Find(ll_staticid)("IsDeleted") = True
            ' TMStaticId is the primary key, so this Select matches the single row Find just
            ' returned.
            listRecords = odt_TeamMembers.Select("TMStaticId =" & ll_staticid)

            For Each listAddress In listRecords
                listAddress("ISDeleted") = True
            Next

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' With a name entered, ClsConditionBuilder adds a "contains" condition on tsName, and its
    ''' query is listed. With the box empty, the result of GetQuery is discarded and every task is
    ''' listed by name.
    ''' </summary>
    Private Sub wp_search()
        Dim lo_cls As New ClsConditionBuilder
        Dim ls_SQL As String
        Try
            ' The trailing space after "FROM Task" lets "ORDER BY tsName" be appended directly
            ' below.
            ls_SQL = "SELECT tsID,tsName,tsDescription " & _
                     "FROM Task "
            lo_cls.BaseQuery = ls_SQL
            If txtName_search.Text <> "" Then
                lo_cls.Add("tsName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtName_search.Text.Replace("'", "''"), , True)
                Call wp_FillSearchData(lo_cls.GetQuery)
            Else
                lo_cls.GetQuery()
                ls_SQL = ls_SQL & "ORDER BY tsName"
                Call wp_FillSearchData(ls_SQL)
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_SQL = Nothing
        End Try

    End Sub
    ''' <summary>
    ''' Binds the rows the query returns to grdTask. The binding triggers
    ''' grdTask_DataBindingComplete, which styles the columns again.
    ''' </summary>
    Private Sub wp_FillSearchData(ByVal ls_SQL)
        Dim dt As DataTable


        Try
            dt = clsDataStore.Access.FillStatement(ls_SQL)
            grdTask.DataSource = dt

            grdTask.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Applies the module rights to toolbar items 0, 2 and 4. Taken together, the two blocks leave
    ''' item 2 enabled exactly when wb_Add is True: with add False and modify True, the first block
    ''' disables it and neither branch of the second block applies. Item 4 follows wb_Delete.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()

        Try
            modLogin.gp_CheckModuleRights(15, wb_Add, wb_Modify, wb_Delete)

            If wb_Add = False Then
                TlStrip.Items(0).Enabled = False
                TlStrip.Items(2).Enabled = False
            ElseIf wb_Add = True Then
                TlStrip.Items(0).Enabled = True
                TlStrip.Items(2).Enabled = True
            End If

            If wb_Modify = False And wb_Add = False Then
                TlStrip.Items(2).Enabled = False
            ElseIf wb_Modify = True And wb_Add = True Then
                TlStrip.Items(2).Enabled = True
            End If

            If wb_Delete = False Then
                TlStrip.Items(4).Enabled = False
            ElseIf wb_Delete = True Then
                TlStrip.Items(4).Enabled = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Once an existing task is loaded, toolbar item 2 follows the modify right. grdTask_CellClick
    ''' calls this after wp_Clear so that this setting overrides the load-time one.
    ''' </summary>
    Private Sub wp_CheckRightsOnGridClick()
        Try

            If wb_Modify = True Then
                TlStrip.Items(2).Enabled = True
            ElseIf wb_Modify = False Then
                TlStrip.Items(2).Enabled = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Uses modLogin.lg_Edition to choose which task fields are visible and where they sit. Cases
    ''' 1, 8 and 2 hide the two extra check boxes, the notes and the second visible tab. Cases 4 and
    ''' 5 keep the notes but move them. Any other value shows the employee label and grid.
    ''' </summary>
    Private Sub wp_SetControlEdition()
        Dim ll_Edition As Long

        Try

            ll_Edition = modLogin.lg_Edition

            Select Case ll_Edition
                Case 1, 8
                    chkForwardCapture.Visible = False
                    chkIIWH.Visible = False
                    lblNotes.Visible = False
                    txtNotes.Visible = False

                    ' VisibleTabs counts only the tabs currently shown, so index 1 is the second
                    ' tab on screen.
                    utcTask.VisibleTabs(1).Visible = False
                    lblDescription.Location = New System.Drawing.Point(29, 94)
                    txtDescription.Location = New System.Drawing.Point(154, 72)
                    chkIsActive.Location = New System.Drawing.Point(29, 155)

                Case 2
                    chkForwardCapture.Visible = False
                    chkIIWH.Visible = False
                    lblNotes.Visible = False
                    txtNotes.Visible = False

                    utcTask.VisibleTabs(1).Visible = False
                    lblDescription.Location = New System.Drawing.Point(29, 86)
                    txtDescription.Location = New System.Drawing.Point(154, 70)
                    chkIsActive.Location = New System.Drawing.Point(29, 160)

                Case 4

                    chkForwardCapture.Visible = False
                    chkIIWH.Visible = False
                    lblDescription.Location = New System.Drawing.Point(29, 67)
                    txtDescription.Location = New System.Drawing.Point(154, 69)
                    lblNotes.Location = New System.Drawing.Point(29, 175)
                    txtNotes.Location = New System.Drawing.Point(154, 153)
                    chkIsActive.Location = New System.Drawing.Point(29, 238)

                Case 5
                    chkForwardCapture.Visible = False
                    chkIIWH.Visible = False
                    lblDescription.Location = New System.Drawing.Point(29, 67)
                    txtDescription.Location = New System.Drawing.Point(154, 69)
                    lblNotes.Location = New System.Drawing.Point(29, 175)
                    txtNotes.Location = New System.Drawing.Point(154, 153)
                    chkIsActive.Location = New System.Drawing.Point(29, 238)

                Case Else
                    lblEmployeeDetails.Visible = True
                    grdTEmployee.Visible = True
            End Select

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Empties the member list. For edition 6 it adds a single row for the employee in
    ''' ObjectForm.gl_EmpID, named "Admin".
    ''' </summary>
    Private Sub wp_CheckTeamMember()
        Dim row As DataRow
        Try
            odt_TeamMembers.Clear()
            Select Case modLogin.lg_Edition
                Case 6
                    row = odt_TeamMembers.NewRow
                    row("EmpId") = ObjectForm.gl_EmpID
                    row("Empname") = "Admin"
                    odt_TeamMembers.Rows.Add(row)
                    ' AcceptChanges marks the row as unchanged. Its tsID stays at the default 0,
                    ' so a save still inserts the link.
                    odt_TeamMembers.AcceptChanges()
            End Select


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Order matters here. wp_Fill binds grdTask, and wp_DataTable creates and binds
    ''' odt_TeamMembers. wp_AddTableStyles indexes columns of both grids, so it comes after both.
    ''' wp_CheckTeamMember needs the table to exist.
    ''' </summary>
    Private Sub frmTask_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        Try
            Me.Icon = My.Resources.GalbetiaLogo

            wp_CheckRightsOnLoad()
            wp_Fill()
            wp_DataTable()
            wp_AddTableStyles()
            wp_SetControlEdition()
            wp_CheckTeamMember()


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_save()
        Try
            If wf_Isvalid() Then
                If wl_TaskID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
                ' wp_Add and wp_Edit pass a failed save on, so the form is cleared and the list
                ' reloaded only after a save that committed.
                wp_Clear()
                wp_Fill()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    ''' <summary>
    ''' Clears first, which resets wl_TaskID, the member list and the rights. It then applies the
    ''' modify right, takes the id from the hidden column 0 of the clicked row and loads that task.
    ''' </summary>
    Private Sub grdTask_CellClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdTask.CellClick
        Try
            If grdTask.RowCount = 0 Then
                Exit Sub
            End If

            wp_Clear()
            wp_CheckRightsOnGridClick()
            wl_TaskID = grdTask.Item(0, grdTask.CurrentRow.Index).Value
            wp_Retrieve()
            epTask.SetError(txtTask, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub
    ''' <summary>
    ''' Under Mono a grid makes its columns anew at each binding (a grid on a tab is bound again when
    ''' the tab comes up), so the grids get their column styles again once the form's tables exist.
    ''' </summary>
    Private Sub grdTask_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs) Handles grdTask.DataBindingComplete, grdTEmployee.DataBindingComplete
        ' odt_TeamMembers is created in wp_DataTable, which frmTask_Load runs after wp_Fill, so
        ' bindings before that point leave the styling to a later call.
        If odt_TeamMembers IsNot Nothing Then wp_AddTableStyles()
    End Sub

    Private Sub frmTask_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Drops the shared reference to this form held in ObjectForm.objfrmTask.
            ObjectForm.objfrmTask = Nothing

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Opens frmTeamMember modally with this form's own table object, so any row it adds shows up
    ''' in grdTEmployee. The form is disposed afterwards because ShowDialog does not dispose it on
    ''' close.
    ''' </summary>
    Private Sub btnAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            Dim lo_TMForm As New frmTeamMember
            lo_TMForm.StaticID = 0
            lo_TMForm.odt_TeamMembers = odt_TeamMembers
            lo_TMForm.ShowDialog()
            lo_TMForm.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnEmpDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnEmpDelete.Click
        Try
            wp_DeleteEmp()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            Call wp_search()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnshowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnshowAll.Click
        Try
            Call wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The custom renderers are set after InitializeComponent, which is what creates TlStrip and
    ''' cmsEmployeeDetails.
    ''' </summary>
    Public Sub New()
        MyBase.New()
        InitializeComponent()
        Me.TlStrip.Renderer = New ClsToolbarRenderer
        Me.cmsEmployeeDetails.Renderer = New ClsToolbarRenderer
    End Sub

    ''' <summary>
    ''' Shows the wait cursor while the search panel is toggled, then restores the arrow.
    ''' </summary>
    Private Sub btnShowSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowSearch.Click
        Cursor = Cursors.WaitCursor
        Try
            wp_ShowSearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub
    ''' <summary>
    ''' Toggles the search panel. When it opens, it is placed 600 pixels left of the toolbar's right
    ''' edge and 10 pixels below its top, and the name box gets focus. When it closes, focus goes
    ''' back to txtTask.
    ''' </summary>
    Private Sub wp_ShowSearch()
        Cursor = Cursors.WaitCursor
        Try
            If Not grpSearch.Visible Then
                grpSearch.Visible = True
                grpSearch.Expanded = True
                grpSearch.Location = New System.Drawing.Point(TlStrip.Right - 600, TlStrip.Top + 10)
                grpSearch.Focus()
                txtName_search.Focus()

            Else
                txtTask.Focus()
                grpSearch.Visible = False
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Cursor = Cursors.Arrow

    End Sub

    Private Sub btnMnuEmployeeDetails_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnMnuEmployeeDetails.Click
        Cursor = Cursors.WaitCursor
        Try
            ' Opens the employee menu 10 pixels right of and 15 pixels below the button's top-left
            ' corner.
            cmsEmployeeDetails.Show(btnMnuEmployeeDetails, 10, 15)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub grdTEmployee_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grdTEmployee.MouseDown
        Dim pos As New Point

        Cursor = Cursors.WaitCursor
        Try
            If e.Button = Windows.Forms.MouseButtons.Right Then
                pos.X = e.X
                pos.Y = e.Y
                ' e.X and e.Y are grid-relative, and Show with the grid as owner uses the same
                ' coordinates, so the menu opens at the click point.
                cmsEmployeeDetails.Show(grdTEmployee, pos)
                pos = Nothing
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub grpSearch_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grpSearch.MouseDown

        Cursor = Cursors.WaitCursor
        Try
            ' Reset first so a press with another button does not leave the offset from an earlier
            ' drag.
            Offset = New Point(0, 0)
            If e.Button = Windows.Forms.MouseButtons.Left Then
                Offset = e.Location
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub grpSearch_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grpSearch.MouseMove

        Cursor = Cursors.WaitCursor
        Try

            ' Only move the contrl if the left mouse button is down.
            If e.Button = Windows.Forms.MouseButtons.Left Then

                ' Moves the panel by the distance the cursor moved from the grab point. For
                ' example, Offset (20,5) and a cursor at (30,9) in panel coordinates move the
                ' panel by (10,4).
                grpSearch.Location += New Size(e.Location - New Size(Offset))
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiEDadd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEDadd.Click
        Cursor = Cursors.WaitCursor
        Try

            ' Same modal team-member dialog as btnAdd_Click, opened from the context menu.
            Dim lo_TMForm As New frmTeamMember
            lo_TMForm.StaticID = 0
            lo_TMForm.odt_TeamMembers = odt_TeamMembers
            lo_TMForm.ShowDialog()
            lo_TMForm.Dispose()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub tsmiEDdelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tsmiEDdelete.Click
        Cursor = Cursors.WaitCursor
        Try
            ' Uses the same flag-and-hide removal as btnEmpDelete_Click.
            wp_DeleteEmp()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearchClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        Cursor = Cursors.WaitCursor

        Try
            ' Hides the panel only; the grid keeps the last search result until wp_Fill runs
            ' again.
            grpSearch.Visible = False

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Cursor = Cursors.Arrow
    End Sub
End Class
