' A Windows Forms screen for maintaining projects. Its load handler runs a fixed sequence: it
' applies rights, fills the screen, builds the in-memory team-member table and binds it, styles
' both grids, and then sets up editing. A project is chosen by clicking grdProject, which stores
' its ID in wl_ProjectID. wp_Save uses that ID to decide between adding and editing. Team members
' live in odt_TeamMembers, which this form shares with frmTeamMember. Members are removed by
' flagging their rows rather than deleting them. The shared value wl_ModID selects the query
' scope, the rights module and the title for modules 9 and 13.
Partial Public Class frmProject
    Inherits System.Windows.Forms.Form
    Implements ITransaction

    Private Sub frmProject_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            ' Rights run first so that the wb_Add, wb_Modify and wb_Delete flags and the toolstrip
            ' state exist before the later steps. wp_AddTableStyles indexes the columns of both
            ' grids, so it must follow wp_DataTable, which binds grdProEmployee.
            Call wp_CheckRightsOnLoad()
            Call wp_Fill()
            Call wp_DataTable()
            Call wp_AddTableStyles()
            Call wp_SetControlEdition()
            Call wp_CheckTeamMember()
            Call wp_SetICon()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_SetICon()
        Try
            ' Only module 9 replaces the title and font; any other module keeps the designer text.
            Select Case wl_ModID
                Case 9
                    tsptitle.Text = "Project Manager" & vbCrLf & "Project"
                    tsptitle.Font = New Font("Verdana", 11)
            End Select
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_Save()
        Try
            ' When validation fails nothing is saved and the form is left as it is, so the user
            ' can correct the input.
            If wf_Isvalid() = True Then
                ' A wl_ProjectID of 0 marks a project not yet stored, so it is added; any other
                ' value edits that project.
                If wl_ProjectID = 0 Then
                    Call wp_Add()
                Else
                    Call wp_Edit()
                End If
                ' After a successful add or edit the entry fields are reset and the screen is
                ' filled again, so the grid shows the stored result.
                Call wp_Clear()
                Call wp_Fill()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
 
    Private Sub grdProject_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdProject.CellClick
        Try
            ' An empty grid has no current row, so reading column 0 below would fail.
            If grdProject.RowCount = 0 Then Exit Sub
            ' Clearing runs before the new ID is read, so whatever wp_Clear resets cannot
            ' overwrite the selection made by this click.
            Call wp_Clear()
            Call wp_CheckRightsOnGridClick()
            ' Column 0 is the hidden PMID column of the search query, so the clicked row's project
            ' ID becomes the form's current ID for wp_Retrieve and wp_Save.
            wl_ProjectID = grdProject.Item(0, grdProject.CurrentRow.Index).Value
            Call wp_Retrieve()
            epProject.SetError(txtProjectName, "")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    ''' <summary>
    ''' Under Mono a grid makes its columns anew at each binding (a grid on a tab is bound again when
    ''' the tab comes up), so the grids get their column styles again once the form's tables exist.
    ''' </summary>
    Private Sub grdProject_DataBindingComplete(ByVal sender As Object, ByVal e As DataGridViewBindingCompleteEventArgs) Handles grdProject.DataBindingComplete, grdProEmployee.DataBindingComplete
        ' grdProEmployee has no columns until wp_DataTable binds the table, and wp_AddTableStyles
        ' indexes columns 0 to 5 of that grid, so styling waits until the table exists.
        If odt_TeamMembers IsNot Nothing Then wp_AddTableStyles()
    End Sub

    Private Sub frmProject_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Try
            ' The shared reference is cleared so that the next request builds a new form instead
            ' of focusing a closed one, the same check btnEmployee_Click makes for the employee
            ' form.
            ObjectForm.objfrmProject = Nothing
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnAdd_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnAdd.Click
        Try
            Using lfrmteammember As New frmTeamMember
            With lfrmteammember
                ' StaticID 0 opens the dialog for a new member. The DataTable is passed by
                ' reference, so rows that the dialog changes show up in grdProEmployee once it
                ' closes.
                .StaticID = 0
                .odt_TeamMembers = odt_TeamMembers
                .ShowDialog()
            End With
            End Using
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnEmpDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEmpDelete.Click
        Try
            Call wp_DeleteEmp()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnSearch_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        Try
            Call wp_search()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnShowAll_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnShowAll.Click
        Try
            Call wp_FillGridProject()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnEmployee_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnEmployee.Click
        Try
            ' Only one employee form is kept, in ObjectForm; a second click focuses the open form
            ' rather than creating another.
            If IsNothing(ObjectForm.objfrmEmployee) = True Then
                ObjectForm.objfrmEmployee = New frmEmployee
                ObjectForm.objfrmEmployee.MdiParent = ow_Main
                ' The LoadEmployee value depends on the current module. Any module other than 9 or
                ' 13 leaves it at the form's default.
                Select Case wl_ModID
                    Case 9
                        ObjectForm.objfrmEmployee.LoadEmployee = 11
                    Case 13
                        ObjectForm.objfrmEmployee.LoadEmployee = 28
                End Select
                ObjectForm.objfrmEmployee.Show()
            Else
                ObjectForm.objfrmEmployee.Focus()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnRefresh_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnRefresh.Click
        Try
            ' Only employees who have no leave date are offered as managers, sorted by name.
            Dim ls_Sql As String = " SELECT empID, empName FROM Employee WHERE empLeaveDate IS NULL ORDER BY empName"
            cboproManager.DataSource = clsDataStore.Access.FillStatement(ls_Sql)
            cboproManager.DisplayMember = "empName"
            cboproManager.ValueMember = "empID"
            If cboproManager.Items.Count > 0 Then
                ' After the reload no manager is preselected, so the user must pick one
                ' explicitly.
                cboproManager.SelectedIndex = -1
            End If
            cboproManager.Focus()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnNew.Click
        Try
            Call wp_Clear()
            ' The grid selection is cleared as well, so no highlighted row suggests that an
            ' existing project is still loaded.
            Call grdProject.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnSave_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            Call wp_Save()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try

    End Sub

    Private Sub btnDelete_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        Try
            Call wp_Delete()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnClose_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Try
            Me.Close()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_AddTableStyles()
        Try
            grdProject.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Regular Or FontStyle.Bold, GraphicsUnit.Point)
            grdProEmployee.ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Regular Or FontStyle.Bold, GraphicsUnit.Point)
            ' The column indexes follow the search query's field order PMID, PMName,
            ' PMDescription; the ID stays hidden but is still read by grdProject_CellClick.
            With grdProject
                .Columns(0).Visible = False

                .Columns(1).HeaderText = "Project Name"
                .Columns(1).Width = 350
                .Columns(1).Resizable = DataGridViewTriState.True
                .Columns(1).ReadOnly = True
                .Columns(1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft

                .Columns(2).HeaderText = "Description"
                .Columns(2).Width = 450
                .Columns(2).Resizable = DataGridViewTriState.True
                .Columns(2).ReadOnly = True
                .Columns(2).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
            End With
            ' The column indexes follow wp_DataTable's order TMStaticId, pmID, epID, empID,
            ' empName, IsDeleted, so only the employee name is shown.
            With grdProEmployee
                .Columns(0).Visible = False
                .Columns(1).Visible = False
                .Columns(2).Visible = False
                .Columns(3).Visible = False

                .Columns(4).HeaderText = "Employee Name"
                .Columns(4).Width = 173
                .Columns(4).Resizable = DataGridViewTriState.False
                .Columns(4).ReadOnly = True
                .Columns(4).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleLeft
                .Columns(5).Visible = False
            End With
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_DataTable()
        Try
            ' A new table is created on each call, which replaces any members held before.
            odt_TeamMembers = New DataTable
            odt_TeamMembers.Columns.Add.ColumnName = "TMStaticId"
            odt_TeamMembers.Columns("TMStaticId").DataType = GetType(System.Int64)
            ' TMStaticId is the primary key so that wp_DeleteEmp can use Rows.Find. It
            ' auto-increments from seed 1 with the default step of 1, so new rows get 1, 2, 3 and
            ' so on.
            odt_TeamMembers.PrimaryKey = New DataColumn() {odt_TeamMembers.Columns("TMStaticId")}
            odt_TeamMembers.Columns("TMStaticId").AutoIncrement = True
            odt_TeamMembers.Columns("TMStaticId").AutoIncrementSeed = 1

            odt_TeamMembers.Columns.Add.ColumnName = "pmID"
            odt_TeamMembers.Columns("pmID").DataType = GetType(System.Int64)
            ' Each column has a default value, so a row added with only some fields set still has
            ' IsDeleted False and passes the grid filter.
            odt_TeamMembers.Columns("pmID").DefaultValue = 0

            odt_TeamMembers.Columns.Add.ColumnName = "epID"
            odt_TeamMembers.Columns("epID").DataType = GetType(System.Int64)
            odt_TeamMembers.Columns("epID").DefaultValue = 0

            odt_TeamMembers.Columns.Add.ColumnName = "empID"
            odt_TeamMembers.Columns("empID").DataType = GetType(System.Int64)
            odt_TeamMembers.Columns("empID").DefaultValue = 0

            odt_TeamMembers.Columns.Add.ColumnName = "empName"
            odt_TeamMembers.Columns("empName").DataType = GetType(System.String)
            odt_TeamMembers.Columns("empName").DefaultValue = ""

            odt_TeamMembers.Columns.Add.ColumnName = "IsDeleted"
            odt_TeamMembers.Columns("IsDeleted").DataType = GetType(System.Boolean)
            odt_TeamMembers.Columns("IsDeleted").DefaultValue = False
            wp_FillTeamMember()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_FillTeamMember()
        Try
            ' A DataTable bound to a DataGridView is shown through its DefaultView, so rows
            ' flagged IsDeleted vanish from the grid but remain in the table.
            odt_TeamMembers.DefaultView.RowFilter = "IsDeleted = FALSE"
            grdProEmployee.DataSource = odt_TeamMembers
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Function wp_CheckCanDeleted() As Boolean
        Dim lcol_Delete As New Collection
        Try
            ' Each statement counts rows in another table that refer to the current project; the
            ' answer comes from clsDataStore.Access.CanDeleteStatements given all four.
            lcol_Delete.Add("SELECT COUNT(1) FROM AdhocProjectEmployee WHERE PMID = " & wl_ProjectID)
            lcol_Delete.Add("SELECT COUNT(1) FROM Expense WHERE PMID = " & wl_ProjectID)
            lcol_Delete.Add("SELECT COUNT(1) FROM TimeSheetDetail WHERE PMID = " & wl_ProjectID)
            lcol_Delete.Add("SELECT COUNT(1) FROM [Work] WHERE PMID = " & wl_ProjectID)
            If clsDataStore.Access.CanDeleteStatements(lcol_Delete) = True Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            ' When an exception is caught the function ends without a Return, so it yields the
            ' Boolean default, False.
            MsgBox(ex.Message, MsgBoxStyle.Critical, " wp_CheckCanDelete() ")
        End Try
    End Function
    Private Sub wp_DeleteEmp()
        Try
            ' With no rows there is no current row whose TMStaticId could be read.
            If Me.grdProEmployee.RowCount = 0 Then
                MsgBox(" Please select a record to delete.", MsgBoxStyle.Exclamation)
                Exit Sub
            End If
            Dim ll_TMStaticId As Long
            ' Rows are found by the primary key set in wp_DataTable. For example, a current row
            ' with TMStaticId 3 flags row 3, and the RowFilter then hides it from the grid.
            ll_TMStaticId = grdProEmployee.CurrentRow.Cells("TMStaticId").Value
            Dim lr_DelTeamMember As DataRow
            lr_DelTeamMember = odt_TeamMembers.Rows.Find(ll_TMStaticId)
            lr_DelTeamMember("IsDeleted") = True

            Dim lr_row As DataRow
            Dim lr_TeamMember As DataRow
            Dim larr_TeamMember() As DataRow
            larr_TeamMember = odt_TeamMembers.Select("TMStaticId =" & ll_TMStaticId)
            For Each lr_row In larr_TeamMember
                lr_TeamMember = lr_row
                lr_TeamMember("ISDeleted") = True
            Next
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_search()
        Dim ls_Sql As String = ""
        With New ClsConditionBuilder
            Try
                ' For module 9 the base query is limited to projects whose empID is the logged-in
                ' gl_EmpID; for module 13 every project is searched.
                Select Case wl_ModID
                    Case 9
                        ls_Sql = "SELECT PMID,PMName,PMDescription FROM Project  WHERE empID = " & gl_EmpID & ""
                    Case 13
                        ls_Sql = "SELECT PMID,PMName,PMDescription FROM Project "
                End Select
                .BaseQuery = ls_Sql
                ' Conditions are added only for filled-in criteria. Single quotes in the name are
                ' doubled so the text fits inside a SQL string literal.
                If txtTName_Search.Text <> "" Then
                    .Add("PMName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, txtTName_Search.Text.Replace("'", "''"), Nothing, True)
                End If
                If Not IsNothing(CboProManager_Search.SelectedValue) Then
                    .Add("Project.empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, CboProManager_Search.SelectedValue, Nothing, True)
                End If
                ' The query built from the base query and any added conditions is sent to
                ' wp_FillSearchData.
                wp_FillSearchData(.GetQuery)
            Catch ex As Exception
                MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
            Finally
                ls_Sql = Nothing
            End Try
        End With
    End Sub
    ''' <summary>
    ''' The parameter has no declared type, so it arrives as Object and is converted with CStr
    ''' before the query runs.
    ''' </summary>
    Private Sub wp_FillSearchData(ByVal ls_SQL)
        Try
            Dim ldt_Search As DataTable
            ldt_Search = clsDataStore.Access.FillStatement(CStr(ls_SQL))
            ' Binding a new table raises DataBindingComplete, which applies the column styles
            ' again.
            grdProject.DataSource = ldt_Search
            grdProject.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
    Private Sub wp_CheckRightsOnLoad()
        Try
            Select Case wl_ModID
                Case 9
                    ' The wb_Add, wb_Modify and wb_Delete flags are read below, after this call
                    ' for the module.
                    Call gp_CheckModuleRights(9, wb_Add, wb_Modify, wb_Delete)
                    btnEmployee.Visible = False
                    btnRefresh.Visible = False
                    ' Module 9 hides the Employee and Refresh buttons, and the manager combo is
                    ' widened here.
                    cboproManager.Size = New Size(301, 21)
                    lblOrgange.Text = "(PM)"
                Case 13
                    Call gp_CheckModuleRights(13, wb_Add, wb_Modify, wb_Delete)
                    lblOrgange.Text = "(Org)"
                    ' Module 13 shows the Employee and Refresh buttons only while the main menu's
                    ' employee master tool is enabled.
                    If frmMainEnterprise.utmMenu.Tools("mnuMasterEmployee").SharedProps.Enabled = True Then
                        btnEmployee.Visible = True
                        btnRefresh.Visible = True
                    Else
                        btnEmployee.Visible = False
                        btnRefresh.Visible = False
                    End If
            End Select
            'For toolstrip
            If wb_Add = False Then
                TlStrip.Items(0).Enabled = False
                TlStrip.Items(2).Enabled = False
            ElseIf wb_Add = True Then
                TlStrip.Items(0).Enabled = True
                TlStrip.Items(2).Enabled = True
            End If

            ' Item 2 is then reconsidered. It is disabled when both flags are False and enabled
            ' when both are True. A mixed pair keeps the first block's value: Add True with Modify
            ' False leaves it enabled, and Add False with Modify True leaves it disabled.
            If wb_Modify = False And wb_Add = False Then
                TlStrip.Items(2).Enabled = False
            ElseIf wb_Modify = True And wb_Add = True Then
                TlStrip.Items(2).Enabled = True
            End If
            ' Item 4 follows wb_Delete alone.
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
            ' Once an existing project is selected, item 2 follows wb_Modify alone, replacing the
            ' value set at load from wb_Add.
            If wb_Modify = True Then
                TlStrip.Items(2).Enabled = True
            ElseIf wb_Modify = False Then
                TlStrip.Items(2).Enabled = False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub
End Class
