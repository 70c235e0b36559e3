''' <summary>
''' Maintains SubTask records. The entry fields are validated and then saved as an insert or an
''' update, and a delete runs only after clsDataStore.Access.CanDeleteStatements approves a count of
''' the sub task's TimeSheetdetail rows. A grid lists every sub task with its task name. The field
''' wl_SubTaskID ties these together: a grid click sets it and wp_Retrieve loads that row,
''' btnSave_Click inserts when it is 0 and updates otherwise, and wp_Clear sets it back to 0. After
''' each save or delete, wp_Clear and wp_Fill run so the grid and both task combos are reloaded.
''' Toolbar items are enabled from the rights read for module 16, and a movable search box filters
''' the grid.
''' </summary>
Public Class frmSubTask
    Inherits System.Windows.Forms.Form
    Implements IMaster

    ''' <summary>
    ''' Key of the sub task shown in the fields, taken from hidden grid column 0. A value of 0 means
    ''' a new record, so btnSave_Click chooses wp_Add.
    ''' </summary>
    Private wl_SubTaskID As Long
    ''' <summary>
    ''' Add, modify and delete rights, passed to gp_CheckModuleRights in wp_CheckRightsOnLoad. The
    ''' toolbar items are then enabled from their values.
    ''' </summary>
    Private wb_Add, wb_Modify, wb_Delete As Boolean
    ''' <summary>
    ''' Point inside grpsearch where the left button was pressed. grpsearch_MouseMove uses it to
    ''' keep the grab offset while dragging.
    ''' </summary>
    Private MDown As Point

#Region "IME Implementation"
    ''' <summary>
    ''' Both checks always run, so both error marks are set or cleared in one pass. When both fail,
    ''' focus ends on txtSubTask because that check runs last.
    ''' </summary>
    Private Function Wf_IsValid() As Boolean Implements IMaster.wf_Isvalid
        Try
            wf_IsValid = True
            If IsNothing(cboTask.SelectedValue) Then
                wf_IsValid = False
                epSubTask.SetError(cboTask, "Please select the Task")
                cboTask.Focus()
            Else
                epSubTask.SetError(cboTask, "")
            End If

            If Trim(txtSubTask.Text) = "" Then
                wf_IsValid = False
                epSubTask.SetError(txtSubTask, "Please enter Sub Task Name")
                txtSubTask.Focus()
            Else
                epSubTask.SetError(txtSubTask, "")
            End If

            ' On failure, Exit Function returns the False already held in wf_IsValid.
            If wf_IsValid = False Then Exit Function Else Return True

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Function

    ''' <summary>
    ''' Inserts a new SubTask row from the form fields. Errors are passed on to the caller, so
    ''' btnSave_Click shows them and keeps the form contents after a failed insert.
    ''' </summary>
    Private Sub wp_Add() Implements IMaster.wp_Add
        Dim ls_SubTaskName, ls_Description, ls_SQL, ls_Notes, ls_TaskID As String
        Try
            ' With no task selected, the id becomes 0. Wf_IsValid normally stops a save before
            ' this can happen.
            If cboTask.SelectedValue = Nothing Then
                ls_TaskID = 0
            Else
                ls_TaskID = cboTask.SelectedValue
            End If

            If Trim(txtSubTask.Text) = "" Then
                ls_SubTaskName = ""
            Else
                ' Single quotes are doubled before the text is placed inside the quoted SQL
                ' literal, so a name such as O'Neil is stored as typed.
                ls_SubTaskName = Trim(txtSubTask.Text.Replace("'", "''"))
            End If

            If Trim(txtDescription.Text) = "" Then
                ls_Description = ""
            Else
                ls_Description = Trim(txtDescription.Text.Replace("'", "''"))
            End If

            If Trim(txtNote.Text) = "" Then
                ls_Notes = ""
            Else
                ls_Notes = Trim(txtNote.Text.Replace("'", "''"))
            End If

            ' Every value, the numeric ones included, is written as a quoted literal. CInt of the
            ' CheckState gives 1 for Checked and 0 for Unchecked.
            ls_SQL = "INSERT INTO SubTask(tsID,stsName,stsDescription,stsNotes,stsIsActive) VALUES ('" & _
               ls_TaskID & "','" & _
               ls_SubTaskName & "','" & _
               ls_Description & "','" & _
               ls_Notes & "','" & _
               CInt(chkIsActive.CheckState) & "')"
            clsDataStore.Access.InsertStatement(ls_SQL)

            MsgBox("Record Saved!", MsgBoxStyle.Information, "TimeTracker")


        Catch ex As Exception
            ' Rethrowing lets btnSave_Click show the message, and it also skips the wp_Clear and
            ' wp_Fill that follow a successful save.
            Throw
        Finally
            ls_SQL = Nothing
            ls_SubTaskName = Nothing
            ls_TaskID = Nothing
            ls_Description = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Puts the form back into new-record mode: wl_SubTaskID 0, empty fields, Active checked and no
    ''' task selected.
    ''' </summary>
    Private Sub wp_Clear() Implements IMaster.wp_Clear

        Try
            wl_SubTaskID = 0
            txtSubTask.Text = ""
            txtDescription.Text = ""
            txtNote.Text = ""
            lblStsk.Text = ""
            chkIsActive.CheckState = CheckState.Checked
            ' ResetText clears any typed text, and SelectedIndex -1 clears the bound selection, so
            ' the combo shows nothing.
            cboTask.ResetText()
            cboTask.SelectedIndex = -1
            epSubTask.SetError(cboTask, "")
            epSubTask.SetError(txtSubTask, "")
            txtSubTask.Focus()
            ' Rights are applied again because a grid click may have set toolbar item 2 from the
            ' modify right. This call restores it to the add-based setting.
            wp_CheckRightsOnLoad()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    Private Sub wp_Delete() Implements IMaster.wp_Delete
        Dim ls_SQL As String
        Dim colCommands As Microsoft.VisualBasic.Collection = New Microsoft.VisualBasic.Collection
        Try
            ' For a Long, Nothing is 0, so this catches the new-record state, where no grid row
            ' has been picked.
            If wl_SubTaskID = Nothing Then
                MsgBox("Please select the Sub Task to Delete", MsgBoxStyle.Exclamation, "About to Delete")
                Exit Sub
            End If
            If (MessageBox.Show("Are you sure you want to Delete this Sub Task ?", "About to Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes) Then
                ' The count query goes to CanDeleteStatements, and the DELETE runs only when that
                ' call returns True. Otherwise the user is told the sub task is used in a time
                ' sheet.
                colCommands.Add("SELECT COUNT(1) FROM TimeSheetdetail WHERE stsID = " & wl_SubTaskID, Nothing, Nothing, Nothing)
                If clsDataStore.Access.CanDeleteStatements(colCommands) Then
                    ls_SQL = "DELETE FROM SubTask WHERE stsID = " & wl_SubTaskID
                    clsDataStore.Access.DeleteStatement(ls_SQL)
                    ' Clearing resets wl_SubTaskID so the deleted key is not used again, and the
                    ' refill removes the row from the grid.
                    wp_Clear()
                    wp_Fill()
                Else
                    MsgBox("Sub Task cannot be deleted " & vbNewLine & "Sub Task already used in TimeSheet", MsgBoxStyle.Critical, "TimeTracker")
                End If
            Else
                Exit Sub
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            colCommands = Nothing
            ls_SQL = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' Builds the same values as wp_Add, but writes them over the row whose key is wl_SubTaskID.
    ''' </summary>
    Private Sub wp_Edit() Implements IMaster.wp_Edit
        Dim ls_SubTaskName, ls_Description, ls_SQL, ls_Notes, ls_TaskID As String
        Try
            If cboTask.SelectedValue = Nothing Then
                ls_TaskID = 0
            Else
                ls_TaskID = cboTask.SelectedValue
            End If


            If Trim(txtSubTask.Text) = "" Then
                ls_SubTaskName = ""
            Else
                ls_SubTaskName = Trim(txtSubTask.Text.Replace("'", "''"))
            End If

            If Trim(txtDescription.Text) = "" Then
                ls_Description = ""
            Else
                ls_Description = Trim(txtDescription.Text.Replace("'", "''"))
            End If

            If Trim(txtNote.Text) = "" Then
                ls_Notes = ""
            Else
                ls_Notes = Trim(txtNote.Text.Replace("'", "''"))
            End If

            ' The WHERE key is the only unquoted value, because wl_SubTaskID is a Long.
            ls_SQL = "UPDATE SubTask SET tsID = '" & _
               ls_TaskID & "', stsName ='" & _
               ls_SubTaskName & "',stsDescription = '" & _
               ls_Description & "', stsNotes = '" & _
               ls_Notes & "', stsIsActive = '" & _
               CInt(chkIsActive.CheckState) & _
               "' WHERE stsID = " & wl_SubTaskID

            clsDataStore.Access.UpdateStatement(ls_SQL)

            MsgBox("Record Saved!", MsgBoxStyle.Information, "TimeTracker")

        Catch ex As Exception
            ' As in wp_Add, errors go to btnSave_Click, so the fields keep their contents after a
            ' failed update.
            Throw
        Finally
            ls_SQL = Nothing
            ls_SubTaskName = Nothing
            ls_TaskID = Nothing
            ls_Description = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Reloads the grid and both task combos. It runs on load and after every save or delete.
    ''' </summary>
    Public Sub wp_Fill() Implements IMaster.wp_Fill
        Dim ls_SQL As String
        Try
            'Fill Grid
            ls_SQL = "SELECT SubTask.stsID, SubTask.stsName, Task.tsName, SubTask.stsDescription FROM SubTask LEFT JOIN Task ON SubTask.tsID = Task.tsID ORDER BY SubTask.stsID "
            ' The LEFT JOIN keeps sub tasks with no matching task in the list, showing an empty
            ' task name. Binding raises DataBindingComplete, which applies the column styles
            ' again.
            grdSubTask.DataSource = clsDataStore.Access.FillStatement(ls_SQL)

            'Get All Active tasks
            ls_SQL = "SELECT tsID, tsName FROM Task " & _
                     " WHERE " & _
                     "tsIsActive" & " = " & ClsValueParser.BooleanValue(True) & _
                     " ORDER BY tsName ASC"

            ' The entry combo offers only active tasks. The boolean literal for the filter comes
            ' from ClsValueParser.BooleanValue.
            cboTask.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboTask.DisplayMember = "tsName"
            cboTask.ValueMember = "tsID"
            If cboTask.Items.Count > 0 Then
                ' Binding selects the first item, so the selection is cleared to stop a task being
                ' chosen without the user picking it.
                cboTask.SelectedIndex = -1
            End If

            'Fill Record Set for Combo box of SubTask Search
            ls_SQL = "SELECT tsID, tsName FROM Task ORDER BY tsName ASC"
            ' The search combo lists every task, inactive ones included, so older sub tasks can
            ' still be found by their task.
            CboTName_Search.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            CboTName_Search.DisplayMember = "tsName"
            CboTName_Search.ValueMember = "tsID"
            If CboTName_Search.Items.Count > 0 Then
                CboTName_Search.SelectedIndex = -1
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_SQL = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Loads the row for wl_SubTaskID into the fields. If no row is found, the fields keep whatever
    ''' they held before.
    ''' </summary>
    Public Sub wp_Retrieve() Implements IMaster.wp_Retrieve
        Dim ldt_SubTask As New DataTable
        Dim ls_SQL As String
        Try
            ls_SQL = "SELECT * FROM SubTask WHERE stsID = " & wl_SubTaskID
            clsDataStore.Access.FillStatement(ls_SQL, ldt_SubTask)
            If ldt_SubTask.Rows.Count > 0 Then
                'Task ID
                If ldt_SubTask.Rows(0).IsNull("tsID") Then cboTask.SelectedValue = 0 Else cboTask.SelectedValue = ldt_SubTask.Rows(0)("tsID")
                'Sub Task Name
                If ldt_SubTask.Rows(0).IsNull("stsName") Then
                    txtSubTask.Text = ""
                Else
                    txtSubTask.Text = ldt_SubTask.Rows(0)("stsName")
                    ' Names over 20 characters are cut for the label. A 25-character name shows
                    ' its first 15 characters plus "...", which is 18 characters.
                    If txtSubTask.Text.Length > 20 Then
                        lblStsk.Text = Mid(ldt_SubTask.Rows(0)("stsName"), 1, 15)
                        lblStsk.Text = lblStsk.Text & "..."
                    Else
                        lblStsk.Text = ldt_SubTask.Rows(0)("stsName")
                    End If
                End If
                'Description
                If ldt_SubTask.Rows(0).IsNull("stsDescription") Then
                    txtDescription.Text = ""
                Else
                    txtDescription.Text = ldt_SubTask.Rows(0)("stsDescription")
                End If

                'Notes
                If ldt_SubTask.Rows(0).IsNull("stsNotes") Then
                    txtNote.Text = ""
                Else
                    txtNote.Text = ldt_SubTask.Rows(0)("stsNotes")
                End If

                'IsActive
                If ldt_SubTask.Rows(0).IsNull("stsISActive") Then
                    chkIsActive.CheckState = CheckState.Unchecked
                Else
                    chkIsActive.Checked = ldt_SubTask.Rows(0)("stsISActive")
                End If
            End If
            txtSubTask.Focus()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ldt_SubTask = Nothing
            ls_SQL = Nothing
        End Try
    End Sub

#End Region

#Region "Form Event"
    ''' <summary>
    ''' The order matters: rights first, then the data, then the styles, because wp_AddTableStyles
    ''' expects the grid's columns to exist.
    ''' </summary>
    Private Sub frmSubTask_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.Resources.GalbetiaLogo
            'Check Rights 
            wp_CheckRightsOnLoad()
            'Fill all data
            wp_Fill()

            'Add Table Style
            wp_AddTableStyles()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            ' ClearSelection also removes the grid highlight, so no row appears to be the one
            ' being edited.
            wp_Clear()
            grdSubTask.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            If Wf_IsValid() Then
                ' A zero key means the fields came from wp_Clear rather than a grid click, so a
                ' new row is inserted.
                If wl_SubTaskID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
                ' Runs only if wp_Add or wp_Edit did not throw. A failed save jumps to the Catch
                ' with the fields unchanged.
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

    Private Sub grdSubTask_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdSubTask.CellClick
        Try
            ' Rights are applied before the empty-grid check, so toolbar item 2 is updated even
            ' when there is no row.
            wp_CheckRightsOnGridClick()

            If grdSubTask.RowCount = 0 Then Exit Sub

            ' The ID is read from hidden column 0 of the current row. Every grid query puts stsID
            ' first.
            wl_SubTaskID = CInt(grdSubTask.Item(0, grdSubTask.CurrentRow.Index).Value)
            wp_Retrieve()

            ' Error marks left by a failed save are cleared once another record is loaded.
            epSubTask.SetError(cboTask, "")
            epSubTask.SetError(txtSubTask, "")

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Under Mono the grid makes its columns anew at each binding, so each refill of the list gets
    ''' its column styles again.
    ''' </summary>
    Private Sub grdSubTask_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs) Handles grdSubTask.DataBindingComplete
        wp_AddTableStyles()
    End Sub

    Private Sub frmSubTask_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' Clears the shared form reference so the next request creates a new instance.
            ' btnTask_Click uses the same pattern with objfrmTask.
            objfrmSubTask = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub


    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            wp_Search()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAll.Click
        Try
            ' Reloads only the grid, without the search filter. The combos and the entry fields
            ' are left as they are.
            wp_FillGridSubTask()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub


    Private Sub btnTask_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnTask.Click
        Try
            ' Only one task form is kept: it is created as an MDI child of ow_Main the first time,
            ' and focused after that.
            If IsNothing(objfrmTask) Then
                objfrmTask = New frmTask
                objfrmTask.MdiParent = ow_Main
                objfrmTask.Show()
            Else
                objfrmTask.Focus()
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Reloads only the active-task combo with the same query as wp_Fill, for example after tasks
    ''' were changed in the task form.
    ''' </summary>
    Private Sub btnRefresh_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Dim ls_SQL As String
        Try
            ls_SQL = "SELECT tsID, tsName FROM Task " & _
                                " WHERE " & _
                                "tsIsActive" & " = " & ClsValueParser.BooleanValue(True) & _
                                " ORDER BY tsName ASC"

            cboTask.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            cboTask.DisplayMember = "tsName"
            cboTask.ValueMember = "tsID"
            If cboTask.Items.Count > 0 Then cboTask.SelectedIndex = -1
            cboTask.Focus()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub


#End Region

#Region "Additional Procedures/Functions"
    ''' <summary>
    ''' The column indexes follow the four-column order of the grid queries: stsID, stsName, tsName,
    ''' stsDescription. A query with other columns would style the wrong ones.
    ''' </summary>
    Private Sub wp_AddTableStyles()
        Try
            grdSubTask.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With grdSubTask
                'SubTask ID
                .Columns(0).Visible = False
                'SubTask Name
                .Columns(1).HeaderText = "Sub Task Name"
                .Columns(1).Width = 350
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                'Task Name
                .Columns(2).HeaderText = "Task Name"
                .Columns(2).Width = 450
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                'Description
                .Columns(3).HeaderText = "Description"
                .Columns(3).Width = 500
                .Columns(3).Resizable = DataGridViewTriState.True
                .Columns(3).ReadOnly = True
                .Columns(3).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Each filter is added only when its search field has a value, so an empty name box or an
    ''' unselected task adds no condition.
    ''' </summary>
    Private Sub wp_Search()
        Dim ls_ConditionBuilder As New ClsConditionBuilder
        Dim ls_SQL As String
        Try
            ls_SQL = " SELECT SubTask.stsID, SubTask.stsName, Task.tsName, SubTask.stsDescription FROM SubTask LEFT JOIN Task ON SubTask.tsID = Task.tsID"

            ls_ConditionBuilder.BaseQuery = ls_SQL

            If txtsubName_Search.Text <> "" Then
                ' Quotes are doubled as in wp_Add before the text goes into the query.
                ls_ConditionBuilder.Add("stsName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtsubName_Search.Text.Replace("'", "''"), Nothing, True)
            End If

            If Not IsNothing(CboTName_Search.SelectedValue) Then
                ' The column is qualified with its table because both SubTask and Task have a tsID
                ' in the join.
                ls_ConditionBuilder.Add("Task.tsID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, CboTName_Search.SelectedValue, Nothing, True)
            End If

            wp_FillSearchData(ls_ConditionBuilder.GetQuery)

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_SQL = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' The parameter has no declared type, so it is an Object holding the query text from
    ''' ClsConditionBuilder.GetQuery.
    ''' </summary>
    Private Sub wp_FillSearchData(ByVal ls_SQL)
        Try
            Dim RecSet As DataTable

            RecSet = clsDataStore.Access.FillStatement(ls_SQL)
            grdSubTask.DataSource = RecSet
            grdSubTask.ClearSelection()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the toolbar from the module rights. Tracing the branches, item 2 ends up enabled
    ''' exactly when wb_Add is True: add on with modify off hits neither branch at 521, so item 2
    ''' stays enabled.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()

        Try
            gp_CheckModuleRights(16, wb_Add, wb_Modify, wb_Delete)
            ' The task buttons on this form follow the state of the main window's task menu item.
            If frmMainEnterprise.tsmiTask.Enabled Then
                btnTask.Visible = True
                btnRefresh.Visible = True
            Else
                btnTask.Visible = False
                btnRefresh.Visible = False
            End If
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

            ' Toolbar item 4 follows the delete right alone.
            If wb_Delete = False Then
                TlStrip.Items(4).Enabled = False
            ElseIf wb_Delete = True Then
                TlStrip.Items(4).Enabled = True
            End If

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_CheckRightsOnGridClick()
        Try
            ' When gl_ProfileID is -1, the toolbar is left as wp_CheckRightsOnLoad set it.
            If gl_ProfileID = -1 Then Exit Sub

            If wb_Modify Then
                TlStrip.Items(2).Enabled = True
            ElseIf wb_Modify = Nothing Then
                TlStrip.Items(2).Enabled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_FillGridSubTask()
        Dim ls_SQL As String
        Try
            'Fill Grid
            ls_SQL = "SELECT SubTask.stsID, SubTask.stsName, Task.tsName, SubTask.stsDescription FROM SubTask LEFT JOIN Task ON SubTask.tsID = Task.tsID ORDER BY SubTask.stsID "
            grdSubTask.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            grdSubTask.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
#End Region
    ''' <summary>
    ''' InitializeComponent must run first, because TlStrip does not exist before it.
    ''' </summary>
    Public Sub New()

        ' This call is required by the Windows Form Designer.
        InitializeComponent()

        ' Set rendering style for toolstrip
        TlStrip.Renderer = New ClsToolbarRenderer

    End Sub

    Private Sub grpsearch_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grpsearch.MouseDown
        Me.Cursor = Cursors.WaitCursor
        Try
            ' The point is reset to (0,0) first, so a press with another button leaves no old
            ' offset behind.
            MDown = New Point

            If e.Button() = MouseButtons.Left Then
                MDown = e.Location
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub grpsearch_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grpsearch.MouseMove
        Me.Cursor = Cursors.WaitCursor
        Try
            If e.Button() = MouseButtons.Left Then
                With grpsearch
                    ' The mouse location is relative to grpsearch, so the difference from the
                    ' press point is how far to move. A press at (10,5) and a move to (30,8)
                    ' shifts the box by (20,3).
                    .Location = .Location + (e.Location - MDown)
                End With
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnSearchClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            Me.grpsearch.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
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
    '''  used for show search popup.
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub wp_ShowSearch()
        Me.Cursor = Cursors.WaitCursor
        Try
            ' Toggles the search box. When shown, it is expanded and placed 600 pixels left of the
            ' toolstrip's right edge and 10 pixels below its top, with focus in the name field.
            If Not Me.grpsearch.Visible Then
                Me.grpsearch.Visible = True
                Me.grpsearch.Expanded = True
                Me.grpsearch.Location = New Point(Me.TlStrip.Right - 600, Me.TlStrip.Top + 10)
                Me.grpsearch.Focus()
                Me.txtsubName_Search.Focus()
            Else
                ' Focus moves to the entry field before hiding, so it does not stay on a control
                ' that is about to disappear.
                txtSubTask.Focus()
                Me.grpsearch.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub
End Class
