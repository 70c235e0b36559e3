' Sets up the employee form's detail lists, its employee search and the buttons each user may use.
' Five in-memory DataTables (projects, tasks, adhoc projects, adhoc employees and leaves) each get
' a local auto-increment key and an IsDeleted flag, and each is bound to its grid through a
' DefaultView filter. The delete routines only flag a row, and that filter then hides it. The
' search and grid-fill routines choose their SQL from wl_ModID and gl_EmpID and load grdEmployee
' through clsDataStore.Access. The rights routine sets buttons and toolbar items from the main
' menu's tool states and from wb_Add, wb_Modify and wb_Delete, which are read after the
' gp_CheckModuleRights call.
Partial Class frmEmployee
    Inherits System.Windows.Forms.Form

#Region "Variables"
#End Region

#Region " Functions & Subs"

    ''' <summary>
    ''' Builds each table in turn and binds it to its grid. One Try covers all five tables, so an
    ''' exception part way stops the tables after it from being created or bound. Column 0 of every
    ''' table is the local primary key that the delete routines pass to Rows.Find.
    ''' </summary>
    Private Sub wp_DataTable()
        Try
            '---****----For Database Project Insert Update Delete Start---***---
            'Set DataTable To Load Project details
            odt_Project = New DataTable

            ' Columns.Add() with no arguments gives a default name, which is replaced here. The
            ' positional indexes 1 to 5 below rely on this exact order of adds.
            odt_Project.Columns.Add().ColumnName = "ProStaticID"
            odt_Project.Columns("ProStaticID").DataType = GetType(Long)
            ' A primary key is required for Rows.Find in wp_DeletePro. Without it, Find throws
            ' instead of returning a row.
            odt_Project.PrimaryKey = New DataColumn() {odt_Project.Columns("ProStaticID")}
            ' With seed 1 and the default step of 1, the first row added gets 1, the next 2, and
            ' so on. Flagged rows stay in the table, so their numbers are not handed out again.
            odt_Project.Columns("ProStaticID").AutoIncrement = True
            odt_Project.Columns("ProStaticID").AutoIncrementSeed = 1
            ' Rows added without a value for epID hold 0 here, and the same holds for EmpID and
            ' PMID below.
            odt_Project.Columns.Add().ColumnName = "epID"
            odt_Project.Columns(1).DataType = GetType(Long)
            odt_Project.Columns(1).DefaultValue = 0

            odt_Project.Columns.Add().ColumnName = "EmpID"
            odt_Project.Columns(2).DataType = GetType(Long)
            odt_Project.Columns(2).DefaultValue = 0

            odt_Project.Columns.Add().ColumnName = "PMID"
            odt_Project.Columns(3).DataType = GetType(Long)
            odt_Project.Columns(3).DefaultValue = 0

            odt_Project.Columns.Add().ColumnName = "PMName"
            odt_Project.Columns(4).DataType = GetType(String)
            odt_Project.Columns(4).DefaultValue = ""

            odt_Project.Columns.Add().ColumnName = "IsDeleted"
            odt_Project.Columns(5).DataType = GetType(Boolean)
            odt_Project.Columns(5).DefaultValue = False

            ' Binding comes after the columns exist, so the grid picks up all six columns from the
            ' empty table.
            wp_FillProject()
            '---****----For Database Project Insert Update Delete End---***---

            '---****----For Database Task Insert Update Delete Start---***---
            'Set DataTable To Load Task details
            odt_Task = New DataTable

            ' Same layout as the project table: a local auto-increment key first, then the ids, a
            ' name and the IsDeleted flag.
            odt_Task.Columns.Add().ColumnName = "TskStaticID"
            odt_Task.Columns("TskStaticID").DataType = GetType(Long)
            odt_Task.PrimaryKey = New DataColumn() {odt_Task.Columns("TskStaticID")}
            odt_Task.Columns("TskStaticID").AutoIncrement = True
            odt_Task.Columns("TskStaticID").AutoIncrementSeed = 1
            odt_Task.Columns.Add().ColumnName = "ETID"
            odt_Task.Columns(1).DataType = GetType(Long)
            odt_Task.Columns(1).DefaultValue = 0

            odt_Task.Columns.Add().ColumnName = "EmpID"
            odt_Task.Columns(2).DataType = GetType(Long)
            odt_Task.Columns(2).DefaultValue = 0

            odt_Task.Columns.Add().ColumnName = "TSID"
            odt_Task.Columns(3).DataType = GetType(Long)
            odt_Task.Columns(3).DefaultValue = 0

            odt_Task.Columns.Add().ColumnName = "TSName"
            odt_Task.Columns(4).DataType = GetType(String)
            odt_Task.Columns(4).DefaultValue = 0

            odt_Task.Columns.Add().ColumnName = "IsDeleted"
            odt_Task.Columns(5).DataType = GetType(Boolean)
            odt_Task.Columns(5).DefaultValue = False

            wp_FillTask()
            '---****----For Database Task Insert Update Delete End---***---

            '---****----For Database AhcProject Insert Update Delete Start---***---
            'Set DataTable To Load Project details
            odt_AhcPro = New DataTable

            ' The adhoc project table follows the same six-column pattern, keyed on AhProStaticID
            ' for wp_DeleteAhcProject.
            odt_AhcPro.Columns.Add().ColumnName = "AhProStaticID"
            odt_AhcPro.Columns("AhProStaticID").DataType = GetType(Long)
            odt_AhcPro.PrimaryKey = New DataColumn() {odt_AhcPro.Columns("AhProStaticID")}
            odt_AhcPro.Columns("AhProStaticID").AutoIncrement = True
            odt_AhcPro.Columns("AhProStaticID").AutoIncrementSeed = 1
            odt_AhcPro.Columns.Add().ColumnName = "AhProID"
            odt_AhcPro.Columns(1).DataType = GetType(Long)
            odt_AhcPro.Columns(1).DefaultValue = 0

            odt_AhcPro.Columns.Add().ColumnName = "AhPrReportingTo_EmpID"
            odt_AhcPro.Columns(2).DataType = GetType(Long)
            odt_AhcPro.Columns(2).DefaultValue = 0

            odt_AhcPro.Columns.Add().ColumnName = "PMID"
            odt_AhcPro.Columns(3).DataType = GetType(Long)
            odt_AhcPro.Columns(3).DefaultValue = 0

            odt_AhcPro.Columns.Add().ColumnName = "PMName"
            odt_AhcPro.Columns(4).DataType = GetType(String)
            odt_AhcPro.Columns(4).DefaultValue = 0

            odt_AhcPro.Columns.Add().ColumnName = "IsDeleted"
            odt_AhcPro.Columns(5).DataType = GetType(Boolean)
            odt_AhcPro.Columns(5).DefaultValue = 0

            wp_FillAhcProject()
            '---****----For Database AhcProject Insert Update Delete End---***---

            '---****----For Database AhcEmployee Insert Update Delete Start---***---
            'Set DataTable To Load Employee details
            odt_AhcEmp = New DataTable

            ' The adhoc employee table is keyed on AhEmpStaticID, which wp_DeleteAhcEmployee reads
            ' from the current grdAEmployee row.
            odt_AhcEmp.Columns.Add().ColumnName = "AhEmpStaticID"
            odt_AhcEmp.Columns("AhEmpStaticID").DataType = GetType(Long)
            odt_AhcEmp.PrimaryKey = New DataColumn() {odt_AhcEmp.Columns("AhEmpStaticID")}
            odt_AhcEmp.Columns("AhEmpStaticID").AutoIncrement = True
            odt_AhcEmp.Columns("AhEmpStaticID").AutoIncrementSeed = 1
            odt_AhcEmp.Columns.Add().ColumnName = "AhEmpID"
            odt_AhcEmp.Columns(1).DataType = GetType(Long)
            odt_AhcEmp.Columns(1).DefaultValue = 0

            odt_AhcEmp.Columns.Add().ColumnName = "AhEpReportingTo_EmpID"
            odt_AhcEmp.Columns(2).DataType = GetType(Long)
            odt_AhcEmp.Columns(2).DefaultValue = 0

            odt_AhcEmp.Columns.Add().ColumnName = "EmpID"
            odt_AhcEmp.Columns(3).DataType = GetType(Long)
            odt_AhcEmp.Columns(3).DefaultValue = 0

            odt_AhcEmp.Columns.Add().ColumnName = "EmpName"
            odt_AhcEmp.Columns(4).DataType = GetType(String)
            odt_AhcEmp.Columns(4).DefaultValue = 0

            odt_AhcEmp.Columns.Add().ColumnName = "IsDeleted"
            odt_AhcEmp.Columns(5).DataType = GetType(Boolean)
            odt_AhcEmp.Columns(5).DefaultValue = 0

            ' wp_FillAhcTask is the routine that binds this employee table to grdAEmployee.
            wp_FillAhcTask()
            '---****----For Database AhcEmployee Insert Update Delete End---***---

            '---****----For Database EmployeeLeave Insert Update Delete Start---***---
            'Set DataTable To Load Employee Leaves details
            odt_EmpLeave = New DataTable

            ' The leave table is built by column name rather than by index, but it still uses the
            ' same key and flag pattern.
            odt_EmpLeave.Columns.Add().ColumnName = "EmpLvStaticID"
            odt_EmpLeave.Columns("EmpLvStaticID").DataType = GetType(Long)
            odt_EmpLeave.PrimaryKey = New DataColumn() {odt_EmpLeave.Columns("EmpLvStaticID")}
            odt_EmpLeave.Columns("EmpLvStaticID").AutoIncrement = True
            odt_EmpLeave.Columns("EmpLvStaticID").AutoIncrementSeed = 1


            odt_EmpLeave.Columns.Add().ColumnName = "elvID"
            odt_EmpLeave.Columns("elvID").DataType = GetType(Long)
            odt_EmpLeave.Columns("elvID").DefaultValue = 0

            odt_EmpLeave.Columns.Add().ColumnName = "empID"
            odt_EmpLeave.Columns("empID").DataType = GetType(Long)
            odt_EmpLeave.Columns("empID").DefaultValue = 0

            odt_EmpLeave.Columns.Add().ColumnName = "lvID"
            odt_EmpLeave.Columns("lvID").DataType = GetType(Long)
            odt_EmpLeave.Columns("lvID").DefaultValue = 0

            odt_EmpLeave.Columns.Add().ColumnName = "lvName"
            odt_EmpLeave.Columns("lvName").DataType = GetType(String)
            odt_EmpLeave.Columns("lvName").DefaultValue = ""

            odt_EmpLeave.Columns.Add().ColumnName = "elvDays"
            ' A Double allows part days, for example 0.5 for a half day of leave.
            odt_EmpLeave.Columns("elvDays").DataType = GetType(Double)
            odt_EmpLeave.Columns("elvDays").DefaultValue = 0

            odt_EmpLeave.Columns.Add().ColumnName = "IsDeleted"
            odt_EmpLeave.Columns("IsDeleted").DataType = GetType(Boolean)
            odt_EmpLeave.Columns("IsDeleted").DefaultValue = 0

            wp_FillEmpLeave()
            '---****----For Database EmpLeave Insert Update Delete End---***---

        Catch ex As Exception
            ' One message covers a failure in any of the five tables.
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_FillProject()
        Try
            ' A DataGridView bound to a DataTable shows the table's DefaultView. This filter
            ' therefore hides flagged rows on screen while they remain in odt_Project.Rows.
            odt_Project.DefaultView.RowFilter = "IsDeleted = FALSE "
            grdEmpProject.DataSource = odt_Project
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Same filter-then-bind step as wp_FillProject, for the task grid.
    ''' </summary>
    Private Sub wp_FillTask()
        Try
            odt_Task.DefaultView.RowFilter = "IsDeleted = FALSE "
            grdEmpTask.DataSource = odt_Task
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Same filter-then-bind step, for the adhoc project grid.
    ''' </summary>
    Private Sub wp_FillAhcProject()
        Try
            odt_AhcPro.DefaultView.RowFilter = "IsDeleted = FALSE "
            grdAdProject.DataSource = odt_AhcPro
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Binds the adhoc employee table, not a task table, despite the routine's name.
    ''' </summary>
    Private Sub wp_FillAhcTask()
        Try
            odt_AhcEmp.DefaultView.RowFilter = "IsDeleted = FALSE "
            grdAEmployee.DataSource = odt_AhcEmp
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Same filter-then-bind step, for the leave grid.
    ''' </summary>
    Private Sub wp_FillEmpLeave()
        Try
            odt_EmpLeave.DefaultView.RowFilter = "IsDeleted = FALSE "
            grdLeave.DataSource = odt_EmpLeave
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Marks the current project row as deleted. Example: with keys 1, 2 and 3 shown and the cursor
    ''' on key 2, row 2 gets IsDeleted = True and the filter leaves only 1 and 3 visible.
    ''' </summary>
    Private Sub wp_DeletePro()
        Dim ll_ID As Long
        Try
            ' An empty grid has no current row, so the routine stops here with a prompt instead.
            If grdEmpProject.RowCount = 0 Then
                MsgBox(" Please select a Project to delete.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "TimeTracker")
                Exit Sub
            End If
            ' The key comes from the hidden-or-shown ProStaticID cell of the row the user is on,
            ' not from a selection.
            ll_ID = CLng(grdEmpProject.CurrentRow.Cells("ProStaticID").Value)
            ' Find returns Nothing when no row has this key. The following Item access then raises
            ' an exception, which the Catch reports.
            odt_Project.Rows.Find(ll_ID).Item("IsDeleted") = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ll_ID = 0
        End Try
    End Sub

    ''' <summary>
    ''' Same soft delete as wp_DeletePro, for the task grid, keyed on TskStaticID.
    ''' </summary>
    Private Sub wp_DeleteTask()
        Dim ll_ID As Long
        Try
            If grdEmpTask.RowCount = 0 Then
                MsgBox(" Please select a Task to delete.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "TimeTracker")
                Exit Sub
            End If
            ll_ID = CLng(grdEmpTask.CurrentRow.Cells("TskStaticID").Value)
            odt_Task.Rows.Find(ll_ID).Item("IsDeleted") = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ll_ID = 0
        End Try
    End Sub

    ''' <summary>
    ''' Same soft delete, for the adhoc project grid, keyed on AhProStaticID.
    ''' </summary>
    Private Sub wp_DeleteAhcProject()
        Dim ll_ID As Long
        Try
            If grdAdProject.RowCount = 0 Then
                MsgBox(" Please select a Adhoc Project to delete.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "TimeTracker")
                Exit Sub
            End If
            ll_ID = CLng(grdAdProject.CurrentRow.Cells("AhProStaticID").Value)
            odt_AhcPro.Rows.Find(ll_ID).Item("IsDeleted") = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ll_ID = 0
        End Try
    End Sub

    ''' <summary>
    ''' Same soft delete, for the adhoc employee grid, keyed on AhEmpStaticID.
    ''' </summary>
    Private Sub wp_DeleteAhcEmployee()
        Dim ll_ID As Long
        Try
            If grdAEmployee.RowCount = 0 Then
                MsgBox(" Please select a Adhoc Employee to delete.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "TimeTracker")
                Exit Sub
            End If
            ll_ID = CLng(grdAEmployee.CurrentRow.Cells("AhEmpStaticID").Value)
            odt_AhcEmp.Rows.Find(ll_ID).Item("IsDeleted") = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ll_ID = 0
        End Try
    End Sub

    ''' <summary>
    ''' Picks a base query for the module and adds one condition for each filled search field
    ''' through ClsConditionBuilder. It then appends the ordering and loads grdEmployee. For a
    ''' wl_ModID other than 11, 28 or 49, the base query stays "".
    ''' </summary>
    Private Sub wp_Search()
        Dim ls_SQL As String = ""
        Dim lo_Search As New ClsConditionBuilder
        Try
            Me.Cursor = Cursors.WaitCursor

            Select Case wl_ModID

                ' Lists employees on projects whose Project.empID is the logged-in employee.
                ' DISTINCT collapses an employee who appears on several such projects into one
                ' row. Because the WHERE tests a Project column, rows with no matching project
                ' drop out despite the LEFT JOIN.
                Case 11
                    ls_SQL = "SELECT DISTINCT(EmployeeProject.empID),Employee.empName, empAddress, empMobileNo, empEmail  FROM " & _
                             "(EmployeeProject  LEFT JOIN Employee ON Employee.empID = EmployeeProject.empID) LEFT JOIN Project ON Project.PMID = EmployeeProject.PMID WHERE Project.empID = " & gl_EmpID

                Case 28
                    ' Module 28 searches all employees.
                    ls_SQL = "SELECT empID,empName,empAddress,empMobileNo,empEmail FROM Employee "

                Case 49
                    ' Module 49 limits the search to employees whose reporting manager is the
                    ' logged-in employee.
                    ls_SQL = "SELECT empID,empName,empAddress,empMobileNo,empEmail FROM Employee WHERE empReportingMngr_empID = " & gl_EmpID
            End Select

            lo_Search.BaseQuery = ls_SQL

            If txtEName_Search.Text <> "" Then
                ' Each single quote is doubled, so a name containing an apostrophe stays inside
                ' the string literal. Trim then strips outer spaces.
                lo_Search.Add("empName", ClsConditionBuilder.ComparisionOperator.Contains, ClsConditionBuilder.DataType.StringType, Trim(txtEName_Search.Text.Replace("'", "''")), Nothing, True)
            End If

            ' SelectedValue is Nothing when no designation is chosen, so this filter is added only
            ' after a choice.
            If Not IsNothing(cboSDesignation.SelectedValue) Then
                lo_Search.Add("empDesig_usrcID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSDesignation.SelectedValue, Nothing, True)
            End If

            ' In module 49 this combo is hidden by wp_CheckRightsOnLoad, but any value it still
            ' holds is applied here.
            If Not IsNothing(cboSRM.SelectedValue) Then
                lo_Search.Add("empReportingMngr_empID", ClsConditionBuilder.ComparisionOperator.Equals, ClsConditionBuilder.DataType.NumericType, cboSRM.SelectedValue, Nothing, True)
            End If

            ls_SQL = lo_Search.GetQuery()

            ' The ORDER BY is added after GetQuery, so it follows whatever conditions the builder
            ' put after the base query.
            ls_SQL = ls_SQL & " Order By empName "

            wp_FillSearchData(ls_SQL)

            Me.Cursor = Cursors.Arrow

        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_SQL = Nothing
            lo_Search = Nothing
            ' Resetting the cursor in Finally also restores it when the query or fill fails.
            Me.Cursor = Cursors.Arrow
        End Try
    End Sub

    ''' <summary>
    ''' Takes the query as Object and converts it with CStr. ClearSelection leaves no employee row
    ''' selected after each reload.
    ''' </summary>
    Private Sub wp_FillSearchData(ByVal ls_SQL As Object)
        Try
            Dim ldt_Employee As DataTable
            ldt_Employee = clsDataStore.Access.FillStatement(CStr(ls_SQL))
            grdEmployee.DataSource = ldt_Employee
            grdEmployee.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Does nothing at all when gl_EmpID is -1, so every control keeps its designer state.
    ''' Otherwise, each block runs in order, and later blocks can override earlier ones.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        Try
            If gl_EmpID <> CLng(-1) Then

                ' The profile buttons follow whether the main menu's profile-rights tool is
                ' enabled.
                If frmMainEnterprise.utmMenu.Tools("mnuAdminProfileRights").SharedProps.Enabled = True Then
                    btnProfile.Enabled = True
                    btnRefreshPro.Enabled = True
                Else
                    btnProfile.Enabled = False
                    btnRefreshPro.Enabled = False
                End If

                Select Case wl_ModID
                    ' For modules 11 and 49, the leave, adhoc and profile buttons are forced off.
                    ' This overrides the menu-based setting made just above.
                    Case 11
                        gp_CheckModuleRights(11, wb_Add, wb_Modify, wb_Delete)
                        btnLeaveAdd.Enabled = False
                        btnLeaveEdit.Enabled = False
                        btnLeaveDelete.Enabled = False
                        btnAdProAdd.Enabled = False
                        btnAdProDelete.Enabled = False
                        btnAdEmpAdd.Enabled = False
                        btnAdEmpDelete.Enabled = False
                        btnProfile.Enabled = False
                        btnRefreshPro.Enabled = False
                        lblOrgange.Text = "(PM)"
                    Case 28
                        gp_CheckModuleRights(28, wb_Add, wb_Modify, wb_Delete)
                        lblOrgange.Text = "(Org)"
                    Case 49
                        gp_CheckModuleRights(49, wb_Add, wb_Modify, wb_Delete)
                        btnLeaveAdd.Enabled = False
                        btnLeaveEdit.Enabled = False
                        btnLeaveDelete.Enabled = False
                        btnAdProAdd.Enabled = False
                        btnAdProDelete.Enabled = False
                        btnAdEmpAdd.Enabled = False
                        btnAdEmpDelete.Enabled = False
                        btnProfile.Enabled = False
                        btnRefreshPro.Enabled = False
                        lblSRM.Visible = False
                        cboSRM.Visible = False
                        ' With lblSRM and cboSRM hidden, the buttons move up to y = 95 and the
                        ' group shrinks to 320 by 130, closing the gap left by the hidden row.
                        btnSearch.Location = New Point(242, 95)
                        btnShowAll.Location = New Point(161, 95)
                        btnSearchClose.Location = New Point(11, 95)
                        grpsearch.ExpandedSize = New Size(320, 130)
                        lblOrgange.Text = "(RM)"
                End Select

                ' The parameter buttons follow the main menu's master-parameter tool, whatever the
                ' module.
                If frmMainEnterprise.utmMenu.Tools("mnuMasterParameter").SharedProps.Enabled = True Then
                    btnEmployee.Enabled = True
                    btnRefresh.Enabled = True
                    btnLReason.Enabled = True
                    btnResfresh.Enabled = True
                Else
                    btnEmployee.Enabled = False
                    btnRefresh.Enabled = False
                    btnLReason.Enabled = False
                    btnResfresh.Enabled = False
                End If

                If frmMainEnterprise.utmMenu.Tools("mnuMasterHoliday").SharedProps.Enabled = True Then
                    btnAddHoliday.Enabled = True
                    btnRefreshHoliday.Enabled = True
                Else
                    btnAddHoliday.Enabled = False
                    btnRefreshHoliday.Enabled = False
                End If

                ' Toolbar items 0 and 2 first follow wb_Add.
                If wb_Add = False Then
                    Me.TlStrip.Items(0).Enabled = False
                    Me.TlStrip.Items(2).Enabled = False
                ElseIf wb_Add = True Then
                    Me.TlStrip.Items(0).Enabled = True
                    Me.TlStrip.Items(2).Enabled = True
                End If

                ' Item 2 is changed again only when both flags agree. With Add True and Modify
                ' False, it stays enabled from the block above. With Add False and Modify True, it
                ' stays disabled.
                If (wb_Modify = False And wb_Add = False) Then
                    Me.TlStrip.Items(2).Enabled = False
                ElseIf (wb_Modify = True And wb_Add = True) Then
                    Me.TlStrip.Items(2).Enabled = True
                End If

                ' Toolbar item 4 follows wb_Delete alone.
                If wb_Delete = False Then
                    Me.TlStrip.Items(4).Enabled = False
                ElseIf wb_Delete = True Then
                    Me.TlStrip.Items(4).Enabled = True
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' After a grid click, toolbar item 2 follows wb_Modify alone. A user with Modify but no Add
    ''' can therefore get item 2 back, although wp_CheckRightsOnLoad had disabled it.
    ''' </summary>
    Private Sub wp_CheckRightsOnGridClick()
        Try
            If gl_EmpID <> CLng(-1) Then
                If wb_Modify = True Then
                    Me.TlStrip.Items(2).Enabled = True
                ElseIf wb_Modify = False Then
                    Me.TlStrip.Items(2).Enabled = False
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Loads grdEmployee with the same base queries as wp_Search but without filters. Only module
    ''' 28 adds an ORDER BY. For any other module id the grid is left as it was, and ClearSelection
    ''' still runs.
    ''' </summary>
    Private Sub wp_FillGridEmployee()
        Dim ls_SQL As String
        Try
            Select Case wl_ModID
                Case 11
                    ls_SQL = "SELECT DISTINCT(EmployeeProject.empID),Employee.empName, empAddress, empMobileNo, empEmail  FROM " & _
                             "(EmployeeProject  LEFT JOIN Employee ON Employee.empID = EmployeeProject.empID) LEFT JOIN Project ON Project.PMID = EmployeeProject.PMID WHERE Project.empID = " & gl_EmpID

                    grdEmployee.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
                Case 28
                    ls_SQL = "SELECT empID,empName,empAddress,empMobileNo,empEmail FROM Employee  ORDER BY empName"
                    grdEmployee.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
                Case 49
                    ls_SQL = "SELECT empID,empName,empAddress,empMobileNo,empEmail FROM Employee WHERE empReportingMngr_empID = " & gl_EmpID
                    grdEmployee.DataSource = clsDataStore.Access.FillStatement(ls_SQL)
            End Select

            grdEmployee.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' The SQL must return a count as a single value. A count above 0 gives True. If an exception
    ''' occurs, the message is shown and the function ends without a Return, so Visual Basic gives
    ''' the Boolean default of False.
    ''' </summary>
    Private Function wf_CheckLoginIdExist(ByVal SQL As String) As Boolean
        Dim li_Cnt As Integer
        Try
            Dim ls_SQL As String = SQL
            li_Cnt = CInt(clsDataStore.Access.GetSingleValue(ls_SQL))
            If li_Cnt > 0 Then
                Return True
            Else
                Return False
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Function

    ''' <summary>
    ''' Reads the licence edition into ws_Edition. If the call fails, ws_Edition keeps its previous
    ''' value.
    ''' </summary>
    Private Sub wp_GetEdition()
        Dim ls_SQL As String
        Try
            ls_SQL = "SELECT licEdition FROM LicensedTo"
            ws_Edition = CStr(clsDataStore.Access.GetSingleValue(ls_SQL))
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ls_SQL = Nothing
        End Try
    End Sub

    ''' <summary>
    ''' Same soft delete as wp_DeletePro, for the leave grid, keyed on EmpLvStaticID.
    ''' </summary>
    Private Sub wp_DeleteEmpLeave()
        Dim ll_ID As Long
        Try
            If grdLeave.RowCount = 0 Then
                MsgBox(" Please select a Leave to delete.", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "TimeTracker")
                Exit Sub
            End If
            ' The key must come from the current row of grdLeave, which wp_FillEmpLeave bound to
            ' odt_EmpLeave, so Find searches that table's primary key.
            ll_ID = CLng(grdLeave.CurrentRow.Cells("EmpLvStaticID").Value)
            odt_EmpLeave.Rows.Find(ll_ID).Item("IsDeleted") = True
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        Finally
            ll_ID = 0
        End Try
    End Sub
#End Region
End Class
