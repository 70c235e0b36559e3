''' <summary>
''' Gives a single window for keeping the Leave table: a grid lists leave types, and an edit panel
''' below it adds, changes or deletes one record. wl_LeaveID carries the selection: clicking a grid
''' row stores that row's lvID and loads it through wp_Retrieve. Save then inserts when the ID is 0
''' and updates otherwise, and wp_Clear puts the ID back to 0. After each successful save or delete
''' the form clears and refills the grid, and every rebinding reapplies the column styles by
''' position. The user's module rights and the product edition decide which toolbar items are
''' enabled and which controls show.
''' </summary>
Public Class frmLeave
    Implements ITransaction

#Region "Variables"
    ''' <summary>
    ''' Rights flags for the three actions, filled by gp_CheckModuleRights in wp_CheckRightsOnLoad
    ''' and read again on each grid click.
    ''' </summary>
    Dim wb_Add As Boolean
    Dim wb_Modify As Boolean
    Dim wb_Delete As Boolean
    ''' <summary>
    ''' lvID of the record in the edit panel; 0 means no row is selected, so a save inserts a new
    ''' record.
    ''' </summary>
    Dim wl_LeaveID As Long
    ''' <summary>
    ''' Set only after the insert or update call returns without an exception; btnSave_Click reads
    ''' it to decide whether to clear and refill.
    ''' </summary>
    Dim wb_Saved As Boolean
    ''' <summary>
    ''' Point inside grpsearch where the left button went down, used as the drag anchor while the
    ''' panel moves.
    ''' </summary>
    Dim pStartPos As New Point
#End Region

    ''' <summary>
    ''' Runs both checks even when the first fails, so both error icons can show at once; focus ends
    ''' on the last failing field, txtNoOfDays when both are wrong.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Try
            wf_Isvalid = True
            If Trim(txtName.Text) = "" Then
                wf_Isvalid = False
                epLeave.SetError(txtName, "Please enter Leave Name")
                txtName.Focus()
            Else
                epLeave.SetError(txtName, "")
            End If
            ' IsNumeric follows the current culture, the same one CDbl later uses in wp_Add and
            ' wp_Edit, so text that passes here also converts there.
            If Not IsNumeric(txtNoOfDays.Text) Then
                wf_Isvalid = False
                epLeave.SetError(txtNoOfDays, "Please enter no. of days in numeric form")
                txtNoOfDays.Focus()
            Else
                epLeave.SetError(txtNoOfDays, "")
            End If
            If wf_Isvalid = True Then
                wf_Isvalid = True
            Else
                wf_Isvalid = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Function

    ''' <summary>
    ''' Called from btnSave_Click only when wl_LeaveID is 0; on an exception wb_Saved stays False,
    ''' so the entered values stay on screen.
    ''' </summary>
    Private Sub wp_Add() Implements ITransaction.wp_Add
        Try
            Dim ls_Sql As String
            Dim ls_Name As String
            Dim ls_Notes As String
            Dim ld_noOfDays As Double
            If Trim(txtName.Text) = "" Then
                ls_Name = ""
            Else
                ' Doubling each single quote keeps a name such as O'Day inside the quoted SQL
                ' literal.
                ls_Name = Trim(txtName.Text.Replace("'", "''"))
            End If

            If Trim(txtNotes.Text) = "" Then
                ls_Notes = ""
            Else
                ls_Notes = Trim(txtNotes.Text.Replace("'", "''"))
            End If
            ' Validation already requires a numeric value before a save, so the 0 fallback only
            ' matters when the method is called without wf_Isvalid.
            If Trim(txtNoOfDays.Text) = "" Then
                ld_noOfDays = 0
            Else
                ld_noOfDays = CDbl(txtNoOfDays.Text)
            End If
            ' Each CheckState is concatenated as its number (Unchecked 0, Checked 1), and the day
            ' count is written with InvariantCulture: a user who types 1,5 under a comma-decimal
            ' culture gets 1.5 in the SQL.
            ls_Sql = "INSERT INTO Leave(lvName,lvNotes,lvNeedsApproval,lvNoOfDays,lvIncludeHoliday,lvIsActive) VALUES('" & ls_Name & "','" & ls_Notes & "','" & chkNeedApproval.CheckState & "'," & ld_noOfDays.ToString(System.Globalization.CultureInfo.InvariantCulture) & ",'" & chkIncludeHoliday.CheckState & "','" & chkIsActive.CheckState & "') "
            clsDataStore.Access.InsertStatement(ls_Sql)
            wb_Saved = True
            MsgBox("Record Saved!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "TimeTracker")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Clears the edit panel to new-record defaults, with Include Holiday and Active checked. It
    ''' re-runs the rights check because a grid click may have changed toolbar item 2.
    ''' </summary>
    Private Sub wp_Clear() Implements ITransaction.wp_Clear
        Try
            wl_LeaveID = 0
            txtName.Text = ""
            lblLeaveHdr.Text = ""
            txtNotes.Text = ""
            txtNoOfDays.Text = ""
            chkNeedApproval.CheckState = CheckState.Unchecked
            chkIncludeHoliday.CheckState = CheckState.Checked
            chkIsActive.CheckState = CheckState.Checked
            epLeave.SetError(txtName, "")
            epLeave.SetError(txtNoOfDays, "")
            txtName.Focus()
            wp_CheckRightsOnLoad()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Asks for confirmation, then deletes only if the three usage counts below let
    ''' CanDeleteStatements return True.
    ''' </summary>
    Private Sub wp_Delete() Implements ITransaction.wp_Delete
        Dim lcol_Statements As New Collection
        Dim ls_Sql As String
        Try
            If wl_LeaveID = 0 Then
                MsgBox("Please select a Leave to Delete", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "About to delete")
                Exit Sub
            End If
            If MessageBox.Show("Are you sure you want to Delete this Leave ?", "About to Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                ' One count query each for Timesheet, RequestLeave and EmployeeLeave, the tables
                ' that refer to a leave by lvID.
                lcol_Statements.Add("SELECT COUNT(1) FROM Timesheet WHERE lvID = " & wl_LeaveID)
                lcol_Statements.Add("SELECT COUNT(1) FROM RequestLeave WHERE lvID = " & wl_LeaveID)
                lcol_Statements.Add("SELECT COUNT(1) FROM EmployeeLeave WHERE lvID = " & wl_LeaveID)

                If clsDataStore.Access.CanDeleteStatements(lcol_Statements) Then
                    ls_Sql = "DELETE FROM Leave WHERE lvID = " & wl_LeaveID
                    clsDataStore.Access.DeleteStatement(ls_Sql)
                    ' Clears before refilling so wl_LeaveID no longer points at the deleted row.
                    wp_Clear()
                    wp_Fill()
                    MsgBox("Data Deleted Succesfully", MsgBoxStyle.Information, "TimeTracker")
                Else
                    MsgBox("Leave cannot be deleted  " & vbNewLine & "Leave already in used.", MsgBoxStyle.Critical, "TimeTracker")
                End If
            Else
                Exit Sub
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_Sql = Nothing
            lcol_Statements = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Same value handling as wp_Add, but it updates the row whose lvID is wl_LeaveID.
    ''' </summary>
    Private Sub wp_Edit() Implements ITransaction.wp_Edit
        Try

            Dim ls_Sql As String
            Dim ls_Name As String
            Dim ls_Notes As String
            Dim ld_noOfDays As Double
            If Trim(txtName.Text) = "" Then
                ls_Name = ""
            Else
                ls_Name = Trim(txtName.Text.Replace("'", "''"))
            End If

            If Trim(txtNotes.Text) = "" Then
                ls_Notes = ""
            Else
                ls_Notes = Trim(txtNotes.Text.Replace("'", "''"))
            End If
            If Trim(txtNoOfDays.Text) = "" Then
                ld_noOfDays = 0
            Else
                ld_noOfDays = CDbl(txtNoOfDays.Text)
            End If
            ls_Sql = "UPDATE Leave SET lvName = '" & ls_Name & "', lvNotes= '" & ls_Notes & "',lvNeedsApproval = '" & chkNeedApproval.CheckState & "', lvNoOfDays = " & ld_noOfDays.ToString(System.Globalization.CultureInfo.InvariantCulture) & ", lvIncludeHoliday ='" & chkIncludeHoliday.CheckState & "', lvIsActive = '" & chkIsActive.CheckState & "' WHERE lvID = " & wl_LeaveID

            clsDataStore.Access.UpdateStatement(ls_Sql)
            wb_Saved = True
            MsgBox("Record Saved!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "TimeTracker")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The column order here, lvID, lvName, lvNoOfDays, lvNotes and lvNeedsApproval, is what
    ''' wp_AddTblStyles addresses by index 0 to 4.
    ''' </summary>
    Private Sub wp_Fill() Implements ITransaction.wp_Fill
        Dim ls_Sql As String
        Try
            ls_Sql = "SELECT lvID,lvName,lvNoOfDays,lvNotes,lvNeedsApproval  FROM Leave ORDER BY lvName"
            grdLeave.DataSource = clsDataStore.Access.FillStatement(ls_Sql)
            ' With no row selected, no record looks loaded until the user clicks a row.
            grdLeave.ClearSelection()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Loads the row for wl_LeaveID into the edit panel; when no row matches, the fields keep the
    ''' blank values wp_Clear set.
    ''' </summary>
    Private Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Dim ls_sql As String
        Dim ldt_Leave As New DataTable
        Try
            ls_sql = "SELECT * FROM Leave WHERE lvID = " & wl_LeaveID
            clsDataStore.Access.FillStatement(ls_sql, ldt_Leave)
            If ldt_Leave.Rows.Count > 0 Then
                If ldt_Leave.Rows(0).IsNull("lvName") Then
                    txtName.Text = ""
                Else
                    txtName.Text = ldt_Leave.Rows(0).Item("lvName")
                    ' The header truncates long names: a 25-character name shows its first 15
                    ' characters plus "...", while names of up to 20 characters show in full.
                    If txtName.Text.Length > 20 Then
                        lblLeaveHdr.Text = Mid(ldt_Leave.Rows(0).Item("lvName"), 1, 15)
                        lblLeaveHdr.Text = lblLeaveHdr.Text & "..."
                    Else
                        lblLeaveHdr.Text = ldt_Leave.Rows(0).Item("lvName")

                    End If
                End If

                If ldt_Leave.Rows(0).IsNull("lvNotes") Then
                    txtNotes.Text = ""
                Else
                    txtNotes.Text = ldt_Leave.Rows(0).Item("lvNotes")
                End If

                ' A null flag column shows as unchecked; otherwise the stored value is converted
                ' implicitly to Boolean.
                If ldt_Leave.Rows(0).IsNull("lvNeedsApproval") Then
                    chkNeedApproval.CheckState = CheckState.Unchecked
                Else
                    chkNeedApproval.Checked = ldt_Leave.Rows(0).Item("lvNeedsApproval")
                End If
                If ldt_Leave.Rows(0).IsNull("lvIncludeHoliday") Then
                    chkIncludeHoliday.CheckState = CheckState.Unchecked
                Else
                    chkIncludeHoliday.Checked = ldt_Leave.Rows(0).Item("lvIncludeHoliday")
                End If
                If ldt_Leave.Rows(0).IsNull("lvNoOfDays") Then
                    txtNoOfDays.Text = ""
                Else
                    txtNoOfDays.Text = ldt_Leave.Rows(0).Item("lvNoOfDays")
                End If
                If ldt_Leave.Rows(0).IsNull("lvIsActive") Then
                    chkIsActive.CheckState = CheckState.Unchecked
                Else
                    chkIsActive.Checked = ldt_Leave.Rows(0).Item("lvIsActive")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub frmLeave_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Try
            ' Clears the shared ObjectForm reference, so it no longer points at this closed form.
            ObjectForm.objfrmLeave = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub frmLeave_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            ' Applies rights first, then binds the grid; the styles call sits after the fill
            ' because the columns exist only once the grid is bound.
            wp_CheckRightsOnLoad()
            wp_Fill()
            wp_AddTblStyles()
            'Free
            If (lg_Edition = CType(Edition.Free, Long)) Or (lg_Edition = CType(Edition.BASIC, Long)) Then
                chkNeedApproval.Visible = False
                chkIncludeHoliday.Location = New Point(38, 415)
                lblNotes.Location = New Point(38, 459)
                txtNotes.Location = New Point(167, 449)
                chkIsActive.Location = New Point(38, 600)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            ' Resetting the ID to 0 through wp_Clear makes the next save an insert.
            wp_Clear()
            grdLeave.ClearSelection()

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' wb_Saved is reset before the call so that an earlier save cannot trigger the clear
            ' and refill.
            If wf_Isvalid() Then
                wb_Saved = False
                If wl_LeaveID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
                If wb_Saved Then
                    wp_Clear()
                    wp_Fill()
                End If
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

    Private Sub grdLeave_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdLeave.CellClick
        Try
            ' Guards against clicks on an empty grid, where there is no current row to read.
            If grdLeave.RowCount > 0 Then
                ' The order matters: wp_Clear resets the ID and the toolbar, the grid rights then
                ' override item 2, and only after that are the ID and the row loaded.
                wp_Clear()
                wp_CheckRightsOnGridClick()
                wl_LeaveID = grdLeave.Item("lvID", grdLeave.CurrentRow.Index).Value
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Under Mono the grid makes its columns anew at each binding, so each refill of the list gets
    ''' its column styles again.
    ''' </summary>
    Private Sub grdLeave_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs) Handles grdLeave.DataBindingComplete
        wp_AddTblStyles()
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' Exceptions are caught inside, so the cursor is always restored afterwards.
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_Search()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAll.Click
        Try
            wp_Fill()
            ' Removes any error left from a rejected search string.
            epLeave.SetError(txtSLName, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Styles the columns by position, so it depends on the SELECT column order in wp_Fill and
    ''' wp_Search. Columns 0 (lvID) and 3 (lvNotes) stay hidden.
    ''' </summary>
    Private Sub wp_AddTblStyles()
        Try
            grdLeave.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
            With grdLeave
                .Columns(0).Visible = False
                .Columns(1).HeaderText = "Name"
                .Columns(1).Width = 350
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "No Of Days"
                .Columns(2).Width = 140
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(3).Visible = False

                .Columns(4).HeaderText = "Need Authorization"
                .Columns(4).Width = 180
                .Columns(4).Resizable = DataGridViewTriState.True
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
                
                ' Matches frmLeave_Load, which hides the approval checkbox in the same editions.
                If (lg_Edition = CType(Edition.Free, Long)) Or (lg_Edition = CType(Edition.BASIC, Long)) Then
                   .Columns(4).Visible = False
                End If
            End With


        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Uses the same column list as wp_Fill so that the positional styling still fits. An empty
    ''' search box leaves the base query without a condition and lists every row.
    ''' </summary>
    Private Sub wp_Search()
        Dim ls_Sql As String
        Dim lo_ConditionBuilder As New ClsConditionBuilder
        Try
            ls_Sql = "SELECT lvID,lvName,lvNoOfDays,lvNotes,lvNeedsApproval FROM Leave "
            lo_ConditionBuilder.BaseQuery = ls_Sql
            If txtSLName.Text <> "" Then
                ' A search string rejected by gf_HasSpecialChr shows an error and leaves the grid
                ' as it is.
                If gf_HasSpecialChr(txtSLName.Text) Then
                    epLeave.SetError(txtSLName, "A search string cannot contain any of the following characters:" & vbNewLine & ",',[,]")
                    Exit Sub
                Else
                    epLeave.SetError(txtSLName, "")
                    ' Adds a Contains match on lvName with the typed text; the query is then read
                    ' back from the builder, and the ordering is appended to it.
                    lo_ConditionBuilder.Add("lvName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtSLName.Text, , True)
                End If
            Else
                epLeave.SetError(txtSLName, "")
            End If
            ls_Sql = lo_ConditionBuilder.GetQuery
            ls_Sql = ls_Sql & " ORDER BY lvName"
            grdLeave.DataSource = clsDataStore.Access.FillStatement(ls_Sql)
            grdLeave.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_Sql = Nothing
            lo_ConditionBuilder = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Item 2 ends up following wb_Add alone: with add True and modify False it is enabled in the
    ''' first block, and neither branch of the second block changes it.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            'check rights
            gp_CheckModuleRights(ClsSecurity.enumModule.frmLeave, wb_Add, wb_Modify, wb_Delete)
            'add
            If Not wb_Add Then
                tsLeave.Items(0).Enabled = False
                tsLeave.Items(2).Enabled = False
            ElseIf wb_Add Then
                tsLeave.Items(0).Enabled = True
                tsLeave.Items(2).Enabled = True
            End If
            'modify
            If Not wb_Modify And Not wb_Add Then
                tsLeave.Items(2).Enabled = False
            ElseIf wb_Modify And wb_Add Then
                tsLeave.Items(2).Enabled = True
            End If
            'delete
            If Not wb_Delete Then
                tsLeave.Items(4).Enabled = False
            ElseIf wb_Delete Then
                tsLeave.Items(4).Enabled = True
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub


    ''' <summary>
    ''' Once a row is selected, item 2 follows wb_Modify instead. When gl_ProfileID is -1 it keeps
    ''' the state wp_Clear left.
    ''' </summary>
    Private Sub wp_CheckRightsOnGridClick()
        Try
            'modify
            If ObjectForm.gl_ProfileID <> -1 Then
                If wb_Modify Then
                    tsLeave.Items(2).Enabled = True
                ElseIf Not wb_Modify Then
                    tsLeave.Items(2).Enabled = False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub grpsearch_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles grpsearch.MouseDown
        Me.Cursor = Cursors.WaitCursor

        Try
            If e.Button = Windows.Forms.MouseButtons.Left Then
                ' e.Location is relative to grpsearch, so the anchor is the press point inside the
                ' panel.
                pStartPos = e.Location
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
                ' Shifts the panel by the cursor's offset from the anchor: a press at (10,10) and
                ' a move to (15,12) moves the panel by (5,2). The anchor then lies under the
                ' cursor again.
                grpsearch.Location += e.Location - pStartPos
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' The renderer is assigned after InitializeComponent because tsLeave exists only from that
    ''' point.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.
        Me.tsLeave.Renderer = New ClsToolbarRenderer()
    End Sub

    Private Sub btnSearchClose_Click(sender As Object, e As EventArgs) Handles btnSearchClose.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            grpsearch.Visible = False
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    Private Sub btnShowSearch_Click(sender As Object, e As EventArgs) Handles btnShowSearch.Click
        Me.Cursor = Cursors.WaitCursor
        Try
            wp_ShowSearch()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

    ''' <summary>
    ''' Toggles the search panel. When it opens, it is placed 600 pixels left of the toolbar's right
    ''' edge and 10 below its top, and focus goes to the search box. When it closes, focus returns
    ''' to the name field.
    ''' </summary>
    Private Sub wp_ShowSearch()
        Me.Cursor = Cursors.WaitCursor
        Try
            If grpsearch.Visible = False Then
                grpsearch.Visible = True
                grpsearch.Expanded = True
                grpsearch.Location = New System.Drawing.Point(tsLeave.Right - 600, tsLeave.Top + 10)
                grpsearch.Focus()
                txtSLName.Focus()
            Else
                txtName.Focus()
                grpsearch.Visible = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
        Me.Cursor = Cursors.Arrow
    End Sub

End Class
