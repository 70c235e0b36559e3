''' <summary>
''' The work items of the projects. LoadWork is the module the form is opened for: 14 from the
''' organization's masters (every project) or 10 from the project manager's (only the projects the
''' signed-in employee manages); its rights are that module's.
''' </summary>
Public Class frmWork
    Implements ITransaction

    ''' <summary>
    ''' Zero means no work item is loaded: Save inserts when it is 0 and updates otherwise.
    ''' </summary>
    Private wl_WorkID As Long
    ''' <summary>
    ''' The module ID set through LoadWork; wf_Manager, wp_CheckRightsOnLoad and frmWork_Load all
    ''' read it, so it decides both the row filter and the toolstrip rights.
    ''' </summary>
    Private wl_ModID As Long
    ''' <summary>
    ''' Passed to gp_CheckModuleRights with wl_ModID in wp_CheckRightsOnLoad and then read to enable
    ''' New, Save and Delete; wb_Modify is used only when a grid row is clicked.
    ''' </summary>
    Private wb_Add, wb_Modify, wb_Delete As Boolean

    ''' <summary>
    ''' Set this before the form is shown: frmWork_Load reads wl_ModID for the title, the rights and
    ''' the project filter. Any value other than the project manager module gives the unfiltered
    ''' lists.
    ''' </summary>
    Public Property LoadWork() As Long
        Get
            Return wl_ModID
        End Get
        Set(ByVal value As Long)
            wl_ModID = value
        End Set
    End Property

    ''' <summary>
    ''' The project manager whose projects are shown, 0 for every project. SQL reads it as
    ''' "@p IN (0, Project.empID)".
    ''' </summary>
    Private Function wf_Manager() As Long
        ' For example, with the project manager module and gl_EmpID 7 this returns 7, so "7 IN (0,
        ' empID)" keeps only employee 7's projects; with any other module it returns 0, and "0 IN
        ' (0, empID)" is true for every row.
        Return IIf(wl_ModID = eModules.ProjectManager_Master_Work, gl_EmpID, 0)
    End Function

    ''' <summary>
    ''' A project and a name must be given, and the name must not be in use in that project.
    ''' </summary>
    Private Function wf_Isvalid() As Boolean Implements ITransaction.wf_Isvalid
        Try
            ' Starts as True and each failed check clears it. Focus ends on the last failing
            ' control, so txtWorkName wins when both checks fail.
            wf_Isvalid = True
            If IsNothing(cboProject.SelectedValue) Then
                wf_Isvalid = False
                epWork.SetError(cboProject, "Please select the Project")
                cboProject.Focus()
            Else
                epWork.SetError(cboProject, "")
            End If
            If Trim(txtWorkName.Text) = "" Then
                wf_Isvalid = False
                epWork.SetError(txtWorkName, "Please enter Work Name")
                txtWorkName.Focus()
            ElseIf wf_Isvalid AndAlso clsDataStore.Access.GetSingleValue("SELECT COUNT(1) FROM [Work] WHERE PMID = @p0 AND WMName = @p1 AND WMID <> @p2", CLng(cboProject.SelectedValue), Trim(txtWorkName.Text), wl_WorkID) > 0 Then
                wf_Isvalid = False
                epWork.SetError(txtWorkName, "Work already exists in this Project")
                txtWorkName.Focus()
            Else
                epWork.SetError(txtWorkName, "")
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Function

    Private Sub wp_Add() Implements ITransaction.wp_Add
        Try
            ' Parameters bind by position to @p0 to @p4. When no work type is selected, 0 is
            ' stored in WMType_usrcID.
            clsDataStore.Access.InsertStatement("INSERT INTO [Work](PMID,WMName,WMDescription,WMType_usrcID,WMIsActive) VALUES(@p0,@p1,@p2,@p3,@p4)", CLng(cboProject.SelectedValue), Trim(txtWorkName.Text), Trim(txtDescription.Text), CLng(IIf(IsNothing(cboWorkType.SelectedValue), 0, cboWorkType.SelectedValue)), chkIsActive.Checked)
            MsgBox("Record Saved!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "TimeTracker")
        Catch ex As Exception
            ' Rethrown so that btnSave_Click shows the error and skips wp_Clear and wp_Fill, which
            ' leaves the typed values on screen.
            Throw
        End Try
    End Sub

    Private Sub wp_Edit() Implements ITransaction.wp_Edit
        Try
            ' Same column order as wp_Add, with the loaded WMID as @p5. The project itself can be
            ' changed here.
            clsDataStore.Access.UpdateStatement("UPDATE [Work] SET PMID = @p0, WMName = @p1, WMDescription = @p2, WMType_usrcID = @p3, WMIsActive = @p4 WHERE WMID = @p5", CLng(cboProject.SelectedValue), Trim(txtWorkName.Text), Trim(txtDescription.Text), CLng(IIf(IsNothing(cboWorkType.SelectedValue), 0, cboWorkType.SelectedValue)), chkIsActive.Checked, wl_WorkID)
            MsgBox("Record Saved!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "TimeTracker")
        Catch ex As Exception
            Throw
        End Try
    End Sub

    ''' <summary>
    ''' A work item is refused while timesheet details or expenses use it.
    ''' </summary>
    Private Sub wp_Delete() Implements ITransaction.wp_Delete
        ' Each query is a usage count that CanDeleteStatements runs with the WMID bound to @p0.
        Dim lcol_Statements As New Collection
        Try
            ' wl_WorkID stays 0 until a grid row is clicked, so nothing is selected yet.
            If wl_WorkID = 0 Then
                MsgBox("Please select a Work to Delete", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "About to delete")
                Exit Sub
            End If
            If MessageBox.Show("Are you sure you want to Delete this Work ?", "About to Delete", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                lcol_Statements.Add("SELECT COUNT(1) FROM TimesheetDetail WHERE WMID = @p0")
                lcol_Statements.Add("SELECT COUNT(1) FROM Expense WHERE wmID = @p0")
                If clsDataStore.Access.CanDeleteStatements(lcol_Statements, wl_WorkID) Then
                    clsDataStore.Access.DeleteStatement("DELETE FROM [Work] WHERE WMID = @p0", wl_WorkID)
                    ' wp_Clear resets wl_WorkID to 0, and wp_Fill reloads the lists and the grid,
                    ' so the deleted row no longer shows.
                    wp_Clear()
                    wp_Fill()
                    MsgBox("Data Deleted Succesfully", MsgBoxStyle.Information, "TimeTracker")
                Else
                    MsgBox("Work cannot be deleted  " & vbNewLine & "Work already used in Timesheet or Expense.", MsgBoxStyle.Critical, "TimeTracker")
                End If
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the project and work type lists and the grid with every work item in reach.
    ''' </summary>
    Private Sub wp_Fill() Implements ITransaction.wp_Fill
        Try
            ' DisplayMember and ValueMember are set before DataSource so that the binding uses
            ' them from the start. Only active projects are listed, filtered by wf_Manager.
            cboProject.DisplayMember = "PMName"
            cboProject.ValueMember = "PMID"
            cboProject.DataSource = clsDataStore.Access.FillStatement("SELECT PMID, PMName FROM Project WHERE PMIsActive = @p0 AND @p1 IN (0, empID) ORDER BY PMName", True, wf_Manager())
            ' No project is preselected, so wf_Isvalid forces the user to choose one.
            cboProject.SelectedIndex = -1
            cboWorkType.DisplayMember = "usrcName"
            cboWorkType.ValueMember = "usrcID"
            ' The work types are the active usrChild rows under the WorkType parent.
            cboWorkType.DataSource = clsDataStore.Access.FillStatement("SELECT usrcID, usrcName FROM usrChild WHERE usrpID = @p0 AND usrcIsActive = @p1 ORDER BY usrcName", CLng(eUserParent.WorkType), True)
            cboWorkType.SelectedIndex = -1
            ' An empty name becomes LIKE '%%', which matches every work item whose name is not
            ' null.
            wp_Search("")
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Shows the work items whose name contains Name.
    ''' </summary>
    Private Sub wp_Search(ByVal Name As String)
        Try
            ' For example, Name "rep" becomes "%rep%". The LEFT JOINs keep work items that have no
            ' type, which then show a blank type. With a manager filter, a work item whose project
            ' has no match has a NULL empID and is dropped; with 0 it still shows.
            grdWork.DataSource = clsDataStore.Access.FillStatement("SELECT Work.WMID, Work.WMName, Project.PMName, usrChild.usrcName, Work.WMDescription FROM ([Work] LEFT JOIN Project ON Work.PMID = Project.PMID) LEFT JOIN usrChild ON Work.WMType_usrcID = usrChild.usrcID WHERE Work.WMName LIKE @p0 AND @p1 IN (0, Project.empID) ORDER BY Work.WMName", "%" & Name & "%", wf_Manager())
            With grdWork
                .ColumnHeadersDefaultCellStyle.Font = New Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
                ' Column 0 holds WMID; it is hidden but grdWork_CellClick reads it.
                .Columns(0).Visible = False
                .Columns(1).HeaderText = "Work Name"
                .Columns(1).Width = 250
                .Columns(2).HeaderText = "Project"
                .Columns(2).Width = 250
                .Columns(3).HeaderText = "Work Type"
                .Columns(3).Width = 150
                .Columns(4).HeaderText = "Description"
                .Columns(4).Width = 320
            End With
            grdWork.ClearSelection()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Retrieve() Implements ITransaction.wp_Retrieve
        Try
            ' When no row comes back, the controls keep the values wp_Clear gave them. Appending
            ' "" turns a DBNull into an empty string.
            Dim ldt_Work As DataTable = clsDataStore.Access.FillStatement("SELECT PMID, WMName, WMDescription, WMType_usrcID, WMIsActive FROM [Work] WHERE WMID = @p0", wl_WorkID)
            If ldt_Work.Rows.Count > 0 Then
                cboProject.SelectedValue = ldt_Work.Rows(0)("PMID")
                txtWorkName.Text = ldt_Work.Rows(0)("WMName") & ""
                txtDescription.Text = ldt_Work.Rows(0)("WMDescription") & ""
                cboWorkType.SelectedValue = ldt_Work.Rows(0)("WMType_usrcID")
                ' A null WMIsActive shows as unchecked.
                chkIsActive.Checked = Not IsDBNull(ldt_Work.Rows(0)("WMIsActive")) AndAlso CBool(ldt_Work.Rows(0)("WMIsActive"))
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub wp_Clear() Implements ITransaction.wp_Clear
        Try
            ' Zero makes the next Save insert rather than update.
            wl_WorkID = 0
            cboProject.SelectedIndex = -1
            txtWorkName.Text = ""
            cboWorkType.SelectedIndex = -1
            txtDescription.Text = ""
            ' New work items default to active.
            chkIsActive.CheckState = CheckState.Checked
            epWork.SetError(cboProject, "")
            epWork.SetError(txtWorkName, "")
            txtWorkName.Focus()
            ' Reapplying the rights also returns Save to the add right, which undoes any modify
            ' right granted by an earlier grid click.
            wp_CheckRightsOnLoad()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    ''' <summary>
    ''' Toolstrip items 0, 2 and 4 are New, Save and Delete: New and Save follow the add right,
    ''' Delete the delete right; a grid click gives Save the modify right.
    ''' </summary>
    Private Sub wp_CheckRightsOnLoad()
        gp_CheckModuleRights(wl_ModID, wb_Add, wb_Modify, wb_Delete)
        tsWork.Items(0).Enabled = wb_Add
        tsWork.Items(2).Enabled = wb_Add
        tsWork.Items(4).Enabled = wb_Delete
    End Sub

    Private Sub frmWork_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Try
            Me.Icon = My.Resources.GalbetiaLogo
            ' Only the project manager module changes the toolstrip title.
            If wl_ModID = eModules.ProjectManager_Master_Work Then
                tsptitle.Text = "Project Manager" & vbNewLine & "Work"
                tsptitle.Font = New Font("Verdana", 11)
            End If
            ' Rights are applied before the fill so the buttons are set even if loading the data
            ' fails.
            wp_CheckRightsOnLoad()
            wp_Fill()
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnNew.Click
        wp_Clear()
        grdWork.ClearSelection()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Try
            ' When validation fails, nothing is saved, and the error marks and entered values stay
            ' on the form.
            If wf_Isvalid() Then
                If wl_WorkID = 0 Then
                    wp_Add()
                Else
                    wp_Edit()
                End If
                ' The clear and the fill run only after a save that did not throw, since wp_Add
                ' and wp_Edit rethrow.
                wp_Clear()
                wp_Fill()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnDelete_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelete.Click
        wp_Delete()
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub grdWork_CellClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles grdWork.CellClick
        Try
            If grdWork.RowCount > 0 Then
                ' wp_Clear must run first: it zeroes wl_WorkID and resets Save to the add right,
                ' and the next two lines then override both.
                wp_Clear()
                ' A profile ID of -1 keeps the add-right setting for Save.
                If gl_ProfileID <> -1 Then tsWork.Items(2).Enabled = wb_Modify
                ' Reads the hidden WMID from column 0 of the clicked row; Save then updates this
                ' item.
                wl_WorkID = grdWork.Item(0, grdWork.CurrentRow.Index).Value
                wp_Retrieve()
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Critical, "TimeTracker")
        End Try
    End Sub

    Private Sub btnShowSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowSearch.Click
        grpsearch.Visible = Not grpsearch.Visible
        If grpsearch.Visible Then
            grpsearch.Expanded = True
            ' Places the panel 600 pixels left of the toolbar's right edge and 10 pixels below its
            ' top.
            grpsearch.Location = New Point(tsWork.Right - 600, tsWork.Top + 10)
            txtSWName.Focus()
        End If
    End Sub

    Private Sub btnSearch_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearch.Click
        ' The term is trimmed, and wp_Search wraps it in % for a contains match.
        wp_Search(Trim(txtSWName.Text))
    End Sub

    Private Sub btnShowAll_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnShowAll.Click
        ' The box is emptied so that it matches the full list now shown.
        txtSWName.Text = ""
        wp_Search("")
    End Sub

    Private Sub btnSearchClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSearchClose.Click
        grpsearch.Visible = False
    End Sub

    Public Sub New()
        InitializeComponent()
        ' Set after InitializeComponent, because tsWork is created there.
        Me.tsWork.Renderer = New ClsToolbarRenderer()
    End Sub

End Class
